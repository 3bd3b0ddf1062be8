''' <summary>
''' Holds one record as private String fields, each behind a read/write property that stores and
''' returns the value unchanged, without validation or conversion. No member reads another, so
''' properties can be set in any order, and an unset one returns Nothing. Besides the descriptive
''' fields, it keeps two separate four-level plan sets, plano1 to plano4 and plano1Despesa to
''' plano4Despesa, along with bank, wallet and weekday text. Figures such as days, discount and the
''' update date stay as text, so any caller that needs arithmetic, date handling or formatting must
''' parse them itself.
''' </summary>
Public Class cls_rpt_forma_recebimento

    Private _descricao As String
    Public Property descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property

    Private _tipo As String
    Public Property tipo() As String
        Get
            Return _tipo
        End Get
        Set(ByVal value As String)
            _tipo = value
        End Set
    End Property

    ''' <summary>
    ''' A String rather than an Integer, so something like "30" must be converted before it is used
    ''' in any date arithmetic.
    ''' </summary>
    Private _dias As String
    Public Property dias() As String
        Get
            Return _dias
        End Get
        Set(ByVal value As String)
            _dias = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so a value like "5,5" or "5.5" is stored as given, and parsing it depends on
    ''' the caller's culture settings.
    ''' </summary>
    Private _desconto As String
    Public Property desconto() As String
        Get
            Return _desconto
        End Get
        Set(ByVal value As String)
            _desconto = value
        End Set
    End Property

    ''' <summary>
    ''' operador and operadorImpressao are separate fields; setting one does not fill in the other.
    ''' </summary>
    Private _operador As String
    Public Property operador() As String
        Get
            Return _operador
        End Get
        Set(ByVal value As String)
            _operador = value
        End Set
    End Property

    ''' <summary>
    ''' plano1 to plano4 form one plan set, independent of the *Despesa set further down.
    ''' </summary>
    Private _plano1 As String
    Public Property plano1() As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property

    Private _plano2 As String
    Public Property plano2() As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property

    Private _plano3 As String
    Public Property plano3() As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property
    Private _plano4 As String
    Public Property plano4() As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property

    Private _observacao As String
    Public Property observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property

    ''' <summary>
    ''' Not parsed as a date, so the class accepts any text and preserves whatever format the caller
    ''' provides.
    ''' </summary>
    Private _dataatualizacao As String
    Public Property dataatualizacao() As String
        Get
            Return _dataatualizacao
        End Get
        Set(ByVal value As String)
            _dataatualizacao = value
        End Set
    End Property

    Private _nomeEmpresa As String
    Public Property nomeEmpresa() As String
        Get
            Return _nomeEmpresa
        End Get
        Set(ByVal value As String)
            _nomeEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from operador, so a record can carry one name here and a different one there.
    ''' </summary>
    Private _operadorImpressao As String
    Public Property operadorImpressao() As String
        Get
            Return _operadorImpressao
        End Get
        Set(ByVal value As String)
            _operadorImpressao = value
        End Set
    End Property
    '=========================================================================================
    ' PLANO DE DESPESA
    '========================================================================================
    Private _plano1Despesa As String
    ''' <summary>
    ''' plano1Despesa to plano4Despesa mirror plano1 to plano4 but are stored separately; copying
    ''' between the two sets is left to callers.
    ''' </summary>
    Public Property plano1Despesa() As String
        Get
            Return _plano1Despesa
        End Get
        Set(ByVal value As String)
            _plano1Despesa = value
        End Set
    End Property
    Private _plano2Despesa As String
    Public Property plano2Despesa() As String
        Get
            Return _plano2Despesa
        End Get
        Set(ByVal value As String)
            _plano2Despesa = value
        End Set
    End Property

    Private _plano3Despesa As String
    Public Property plano3Despesa() As String
        Get
            Return _plano3Despesa
        End Get
        Set(ByVal value As String)
            _plano3Despesa = value
        End Set
    End Property

    Private _plano4Despesa As String
    Public Property plano4Despesa() As String
        Get
            Return _plano4Despesa
        End Get
        Set(ByVal value As String)
            _plano4Despesa = value
        End Set
    End Property

    Private _banco As String
    Public Property banco() As String
        Get
            Return _banco
        End Get
        Set(ByVal value As String)
            _banco = value
        End Set
    End Property

    Private _codigoexterno As String
    ''' <summary>
    ''' Free text, with no check for uniqueness or format.
    ''' </summary>
    Public Property codigoexterno() As String
        Get
            Return _codigoexterno
        End Get
        Set(ByVal value As String)
            _codigoexterno = value
        End Set
    End Property

    Private _carteira As String
    Public Property carteira() As String
        Get
            Return _carteira
        End Get
        Set(ByVal value As String)
            _carteira = value
        End Set
    End Property
    Private _diasemana As String
    ''' <summary>
    ''' The property is diaSemana, while its backing field is _diasemana; only the property is
    ''' visible outside the class.
    ''' </summary>
    Public Property diaSemana() As String
        Get
            Return _diasemana
        End Get
        Set(ByVal value As String)
            _diasemana = value
        End Set
    End Property


End Class
