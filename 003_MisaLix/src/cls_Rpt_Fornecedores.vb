''' <summary>
''' Holds one record as a flat set of String values, each kept in a private field and exposed
''' through a read/write property that stores and returns it unchanged, with no validation, trimming
''' or type conversion. No member calls another and no field depends on another, so properties can
''' be set in any order, and any property left unset returns Nothing. Numeric-looking data such as
''' the code, payment days, delivery minimum and registration numbers is held as text, so callers
''' that need numbers or a display format must convert the values themselves.
''' </summary>
Public Class cls_rpt_fornecedores

    ''' <summary>
    ''' Kept as String rather than a number, so a value such as "007" keeps its leading zeros and
    ''' comparisons on it are textual, not numeric.
    ''' </summary>
    Private _codigo As String
    Public Property codigo() As String
        Get
            Return _codigo
        End Get
        Set(ByVal value As String)
            _codigo = value
        End Set
    End Property

    'tipo fornecedor
    Private _tipo_fornecedor As String
    ''' <summary>
    ''' Accepts any text; nothing here restricts it to a fixed set of supplier kinds.
    ''' </summary>
    Public Property tipo_fornecedor() As String
        Get
            Return _tipo_fornecedor
        End Get
        Set(ByVal value As String)
            _tipo_fornecedor = value
        End Set
    End Property

    'fantasia
    Private _fantasia As String
    ''' <summary>
    ''' fantasia and razao are independent fields: leaving one empty does not make the other stand
    ''' in for it.
    ''' </summary>
    Public Property fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property

    'razao
    Private _razao As String
    Public Property razao() As String
        Get
            Return _razao
        End Get
        Set(ByVal value As String)
            _razao = value
        End Set
    End Property

    'ramo
    Private _ramo As String
    Public Property ramo() As String
        Get
            Return _ramo
        End Get
        Set(ByVal value As String)
            _ramo = value
        End Set
    End Property

    'dddfixo_empresa
    Private _dddfixo_empresa As String
    ''' <summary>
    ''' The area code and the number at telefone_empresa are stored apart, and nothing in the class
    ''' joins them, so any combined phone string must be built by the caller.
    ''' </summary>
    Public Property dddfixo_empresa() As String
        Get
            Return _dddfixo_empresa
        End Get
        Set(ByVal value As String)
            _dddfixo_empresa = value
        End Set
    End Property

    'telefone_empresa
    Private _telefone_empresa As String
    Public Property telefone_empresa() As String
        Get
            Return _telefone_empresa
        End Get
        Set(ByVal value As String)
            _telefone_empresa = value
        End Set
    End Property

    'email_empresa
    Private _email_empresa As String
    Public Property email_empresa() As String
        Get
            Return _email_empresa
        End Get
        Set(ByVal value As String)
            _email_empresa = value
        End Set
    End Property

    'desativado
    Private _desativado As String
    ''' <summary>
    ''' Held as text rather than Boolean, so the class does not decide which values mean active or
    ''' inactive.
    ''' </summary>
    Public Property desativado() As String
        Get
            Return _desativado
        End Get
        Set(ByVal value As String)
            _desativado = value
        End Set
    End Property

    'CEP
    Private _cep As String
    ''' <summary>
    ''' As a String, the value keeps any hyphen or leading zero exactly as it was set.
    ''' </summary>
    Public Property cep() As String
        Get
            Return _cep
        End Get
        Set(ByVal value As String)
            _cep = value
        End Set
    End Property

    'endereco
    Private _endereco As String
    Public Property endereco() As String
        Get
            Return _endereco
        End Get
        Set(ByVal value As String)
            _endereco = value
        End Set
    End Property

    'numero
    Private _numero As String
    Public Property numero() As String
        Get
            Return _numero
        End Get
        Set(ByVal value As String)
            _numero = value
        End Set
    End Property

    'complemento
    Private _complemento As String
    Public Property complemento() As String
        Get
            Return _complemento
        End Get
        Set(ByVal value As String)
            _complemento = value
        End Set
    End Property

    'referencia
    Private _referencia As String
    Public Property referencia() As String
        Get
            Return _referencia
        End Get
        Set(ByVal value As String)
            _referencia = value
        End Set
    End Property

    'bairro
    Private _bairro As String
    Public Property bairro() As String
        Get
            Return _bairro
        End Get
        Set(ByVal value As String)
            _bairro = value
        End Set
    End Property

    'Cidade
    Private _cidade As String
    Public Property cidade() As String
        Get
            Return _cidade
        End Get
        Set(ByVal value As String)
            _cidade = value
        End Set
    End Property


    'UF
    Private _estado As String
    ''' <summary>
    ''' The property is named estado, not UF as the label above says, so callers must use estado to
    ''' reach this value.
    ''' </summary>
    Public Property estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property


    'cnpj
    Private _cnpj As String
    ''' <summary>
    ''' No digit count or check-digit test is applied, so a badly formed number is stored just as it
    ''' is given.
    ''' </summary>
    Public Property cnpj() As String
        Get
            Return _cnpj
        End Get
        Set(ByVal value As String)
            _cnpj = value
        End Set
    End Property


    'ie
    Private _ie As String
    Public Property ie() As String
        Get
            Return _ie
        End Get
        Set(ByVal value As String)
            _ie = value
        End Set
    End Property


    'inscricao_municipal
    Private _inscricao_municipal As String
    Public Property inscricao_municipal() As String
        Get
            Return _inscricao_municipal
        End Get
        Set(ByVal value As String)
            _inscricao_municipal = value
        End Set
    End Property


    Private _ins_est_sub_trib As String
    ''' <summary>
    ''' Stored as plain text like the other registration fields, and not linked to cnpj, ie or
    ''' inscricao_municipal.
    ''' </summary>
    Public Property ins_est_sub_trib() As String
        Get
            Return _ins_est_sub_trib
        End Get
        Set(ByVal value As String)
            _ins_est_sub_trib = value
        End Set
    End Property

    'plano1_receita
    Private _plano1_receita As String
    ''' <summary>
    ''' plano1_receita to plano4_receita form one four-level set, kept apart from plano1 to plano4
    ''' below; setting one set never changes the other.
    ''' </summary>
    Public Property plano1_receita() As String
        Get
            Return _plano1_receita
        End Get
        Set(ByVal value As String)
            _plano1_receita = value
        End Set
    End Property

    'plano2_receita
    Private _plano2_receita As String
    Public Property plano2_receita() As String
        Get
            Return _plano2_receita
        End Get
        Set(ByVal value As String)
            _plano2_receita = value
        End Set
    End Property

    'plano3_receita
    Private _plano3_receita As String
    Public Property plano3_receita() As String
        Get
            Return _plano3_receita
        End Get
        Set(ByVal value As String)
            _plano3_receita = value
        End Set
    End Property

    'plano4_receita
    Private _plano4_receita As String
    Public Property plano4_receita() As String
        Get
            Return _plano4_receita
        End Get
        Set(ByVal value As String)
            _plano4_receita = value
        End Set
    End Property

    'plano1
    Private _plano1 As String
    ''' <summary>
    ''' A second four-level set, independent of the *_receita properties above.
    ''' </summary>
    Public Property plano1() As String
        Get
            Return _plano1
        End Get
        Set(ByVal value As String)
            _plano1 = value
        End Set
    End Property

    'plano2
    Private _plano2 As String
    Public Property plano2() As String
        Get
            Return _plano2
        End Get
        Set(ByVal value As String)
            _plano2 = value
        End Set
    End Property

    'plano3
    Private _plano3 As String
    Public Property plano3() As String
        Get
            Return _plano3
        End Get
        Set(ByVal value As String)
            _plano3 = value
        End Set
    End Property

    'plano4
    Private _plano4 As String
    Public Property plano4() As String
        Get
            Return _plano4
        End Get
        Set(ByVal value As String)
            _plano4 = value
        End Set
    End Property


    'dias_pagamento
    Private _dias_pagamento As String
    ''' <summary>
    ''' dias_pagamento, prazo_entrega and minimo_entrega are all strings, so any arithmetic on them
    ''' needs an explicit conversion by the caller, which must also handle empty or non-numeric
    ''' text.
    ''' </summary>
    Public Property dias_pagamento() As String
        Get
            Return _dias_pagamento
        End Get
        Set(ByVal value As String)
            _dias_pagamento = value
        End Set
    End Property

    'prazo_entrega
    Private _prazo_entrega As String
    Public Property prazo_entrega() As String
        Get
            Return _prazo_entrega
        End Get
        Set(ByVal value As String)
            _prazo_entrega = value
        End Set
    End Property

    'minimo_entrega
    Private _minimo_entrega As String
    Public Property minimo_entrega() As String
        Get
            Return _minimo_entrega
        End Get
        Set(ByVal value As String)
            _minimo_entrega = value
        End Set
    End Property

    'site
    Private _site As String
    Public Property site() As String
        Get
            Return _site
        End Get
        Set(ByVal value As String)
            _site = value
        End Set
    End Property

    'obs
    Private _obs As String
    ''' <summary>
    ''' Free text with no length limit enforced here.
    ''' </summary>
    Public Property obs() As String
        Get
            Return _obs
        End Get
        Set(ByVal value As String)
            _obs = value
        End Set
    End Property

End Class
