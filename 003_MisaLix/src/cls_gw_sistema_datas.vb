''' <summary>
''' Classe que contem os dados de datas para sistema GW
''' </summary>
Public Class cls_gw_sistema_datas
#Region "variaveis"
    ''' <summary>
    ''' Kept as a Double, so fractional or out-of-month values are stored exactly as given; nothing
    ''' here limits it to a range of days.
    ''' </summary>
    Private _diaVencimento As Double
    Private _vencimentoCobranca As Date
    Private _dataOperacao As Date
    Private _dataGeracao As Date
    Private _vencimentoPortal As Date
    Private _cobrarData As Date
    ''' <summary>
    ''' No constructor assigns these Date fields, so each one reads as Date.MinValue until its
    ''' property is set, and an unset date can't be told apart from that value.
    ''' </summary>
    Private _dataCadastro As Date
#End Region

#Region "propriedades"
    ''' <summary>
    ''' DataVenda reads and writes _dataCadastro; there is no field named for the sale date, so this
    ''' property and that field always hold the same value.
    ''' </summary>
    Public Property DataVenda() As Date
        Get
            Return Me._dataCadastro
        End Get
        Set(ByVal value As Date)
            Me._dataCadastro = value
        End Set
    End Property
    Public Property CobrarData() As Date
        Get
            Return Me._cobrarData
        End Get
        Set(ByVal value As Date)
            Me._cobrarData = value
        End Set
    End Property
    Public Property VencimentoPortal() As Date
        Get
            Return Me._vencimentoPortal
        End Get
        Set(ByVal value As Date)
            Me._vencimentoPortal = value
        End Set
    End Property
    Public Property DataGeracao() As Date
        Get
            Return Me._dataGeracao
        End Get
        Set(ByVal value As Date)
            Me._dataGeracao = value
        End Set
    End Property
    Public Property DataOperacao() As Date
        Get
            Return Me._dataOperacao
        End Get
        Set(ByVal value As Date)
            Me._dataOperacao = value
        End Set
    End Property
    Public Property VencimentoCobranca() As Date
        Get
            Return Me._vencimentoCobranca
        End Get
        Set(ByVal value As Date)
            Me._vencimentoCobranca = value
        End Set
    End Property
    ''' <summary>
    ''' DiaVencimento is the only member that is not a Date; no property here derives one date from
    ''' another, so callers must fill each one themselves.
    ''' </summary>
    Public Property DiaVencimento() As Double
        Get
            Return Me._diaVencimento
        End Get
        Set(ByVal value As Double)
            Me._diaVencimento = value
        End Set
    End Property
#End Region
End Class
