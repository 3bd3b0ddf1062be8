''' <summary>
''' Holds license data: fifteen Boolean module flags, a software expiry date and a separate day
''' count. Every property passes its backing field straight through, so nothing is computed,
''' validated or cross-checked. A fresh instance has every module flag False, the expiry date at
''' Date.MinValue and a day count of zero. Whatever fills it must keep the date and the count
''' consistent itself.
''' </summary>
Public Class cls_dados_licenca
    Private _moduloBalcao As Boolean
    Private _moduloMesa As Boolean
    Private _moduloDelivery As Boolean
    Private _moduloCentralDelivery As Boolean
    Private _moduloTablet As Boolean
    ''' <summary>
    ''' Spellings such as Grenciador and Recerva are used identically by both the field and its
    ''' property, so references must keep them as written.
    ''' </summary>
    Private _moduloGrenciador As Boolean
    Private _moduloEcommerce As Boolean
    Private _moduloBackOffice As Boolean
    Private _moduloBackOfficeLight As Boolean
    Private _moduloOrcamento As Boolean
    Private _moduloOs As Boolean
    Private _moduloRecerva As Boolean
    Private _moduloBilheteiro As Boolean
    ''' <summary>
    ''' The two NFe flags are separate fields, and nothing links them; setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Private _moduloNFePuro As Boolean
    Private _moduloNfe As Boolean

    ''' <summary>
    ''' This is a Double, so fractional day counts are stored as given, and it is not derived from
    ''' the date below. For example, after only the date is set, the count stays 0.
    ''' </summary>
    Private _diasVencimentoSoftware As Double
    ''' <summary>
    ''' Until it is set, this equals Date.MinValue, which callers comparing against today's date
    ''' will treat as long past.
    ''' </summary>
    Private _dataVencimentoSoftware As Date

    Public Property DataVencimentoSoftware As Date
        Get
            Return Me._dataVencimentoSoftware
        End Get
        Set(value As Date)
            Me._dataVencimentoSoftware = value
        End Set
    End Property

    Public Property DiasVencimentoSoftware As Double
        Get
            Return Me._diasVencimentoSoftware
        End Get
        Set(value As Double)
            Me._diasVencimentoSoftware = value
        End Set
    End Property


    Public Property ModuloNfe As Boolean
        Get
            Return Me._moduloNfe
        End Get
        Set(value As Boolean)
            Me._moduloNfe = value
        End Set
    End Property

    ''' <summary>
    ''' This property's name starts lowercase, unlike the others. Visual Basic callers can use any
    ''' casing, but reflection and serializers that match names exactly see moduloNFePuro.
    ''' </summary>
    Public Property moduloNFePuro As Boolean
        Get
            Return Me._moduloNFePuro
        End Get
        Set(value As Boolean)
            Me._moduloNFePuro = value
        End Set
    End Property

    Public Property ModuloBilheteiro As Boolean
        Get
            Return Me._moduloBilheteiro
        End Get
        Set(value As Boolean)
            Me._moduloBilheteiro = value
        End Set
    End Property

    Public Property ModuloRecerva As Boolean
        Get
            Return Me._moduloRecerva
        End Get
        Set(value As Boolean)
            Me._moduloRecerva = value
        End Set
    End Property

    Public Property ModuloOs As Boolean
        Get
            Return Me._moduloOs
        End Get
        Set(value As Boolean)
            Me._moduloOs = value
        End Set
    End Property

    Public Property ModuloOrcamento As Boolean
        Get
            Return Me._moduloOrcamento
        End Get
        Set(value As Boolean)
            Me._moduloOrcamento = value
        End Set
    End Property

    Public Property ModuloBackOfficeLight As Boolean
        Get
            Return Me._moduloBackOfficeLight
        End Get
        Set(value As Boolean)
            Me._moduloBackOfficeLight = value
        End Set
    End Property


    Public Property ModuloBackOffice As Boolean
        Get
            Return Me._moduloBackOffice
        End Get
        Set(value As Boolean)
            Me._moduloBackOffice = value
        End Set
    End Property


    Public Property ModuloEcommerce As Boolean
        Get
            Return Me._moduloEcommerce
        End Get
        Set(value As Boolean)
            Me._moduloEcommerce = value
        End Set
    End Property


    Public Property ModuloGrenciador As Boolean
        Get
            Return Me._moduloGrenciador
        End Get
        Set(value As Boolean)
            Me._moduloGrenciador = value
        End Set
    End Property


    Public Property ModuloTablet As Boolean
        Get
            Return Me._moduloTablet
        End Get
        Set(value As Boolean)
            Me._moduloTablet = value
        End Set
    End Property


    Public Property ModuloCentralDelivery As Boolean
        Get
            Return Me._moduloCentralDelivery
        End Get
        Set(value As Boolean)
            Me._moduloCentralDelivery = value
        End Set
    End Property


    Public Property ModuloDelivery As Boolean
        Get
            Return Me._moduloDelivery
        End Get
        Set(value As Boolean)
            Me._moduloDelivery = value
        End Set
    End Property


    Public Property ModuloMesa As Boolean
        Get
            Return Me._moduloMesa
        End Get
        Set(value As Boolean)
            Me._moduloMesa = value
        End Set
    End Property

    Public Property ModuloBalcao As Boolean
        Get
            Return Me._moduloBalcao
        End Get
        Set(value As Boolean)
            Me._moduloBalcao = value
        End Set
    End Property
End Class
