''' <summary>
''' Classe que trata todas as variaveis de produtos
''' </summary>
Public Class cls_sistema_produtos
#Region "variaveis"
    ''' <summary>
    ''' Each module has a Boolean flag and an Integer quantity. Nothing in this class keeps the pair
    ''' in step, so a quantity can be above zero while its flag is False, and callers must check
    ''' both. A new instance starts with every flag False and every quantity 0.
    ''' </summary>
    Private _mesa As Boolean
    ''' <summary>
    ''' Quantities are Integer here, while cls_gw_sistema_licenca holds its counts as Double.
    ''' Assigning one of those counts here converts it to a whole number.
    ''' </summary>
    Private _mesaQtd As Integer
    ''' <summary>
    ''' Same Boolean-plus-Integer pairing as _mesa and _mesaQtd. Cartao and CartaoQtd write these
    ''' two fields separately, so setting one never changes the other.
    ''' </summary>
    Private _cartao As Boolean
    Private _cartaoQtd As Integer
    Private _delivery As Boolean
    Private _deliveryQtd As Integer
    Private _balcao As Boolean
    Private _balcaoQtd As Integer
    Private _bilheteiro As Boolean
    Private _bilheteiroQtd As Integer
    ''' <summary>
    ''' _mesaLancamento is an Integer, unlike the other module flags. MesaLancamento therefore takes
    ''' a number rather than True or False.
    ''' </summary>
    Private _mesaLancamento As Integer
    ''' <summary>
    ''' This count is paired with the Integer _mesaLancamento rather than a Boolean, so both halves
    ''' of this pair are numbers. The class gives neither number a meaning, so a caller must choose
    ''' its own test for whether the module is on, for example comparing MesaLancamento with 0.
    ''' </summary>
    Private _mesaLancamentoQtd As Integer
    Private _cartaoLancamento As Boolean
    Private _cartaoLancamentoQtd As Integer
    Private _deliveryLancamento As Boolean
    Private _deliveryLancamentoQtd As Integer
    ''' <summary>
    ''' The fields from here to _gestorLightQtd each form a flag and a quantity with no shared
    ''' total. Nothing caps a quantity or ties it to any other pair.
    ''' </summary>
    Private _microTerminal As Boolean
    Private _microTerminalQtd As Integer
    Private _fast As Boolean
    Private _fastQtd As Integer
    Private _tablet As Boolean
    Private _tabletQtd As Integer
    Private _consultaPreco As Boolean
    Private _consultaPrecoQtd As Integer
    Private _checkOut As Boolean
    Private _checkOutQtd As Integer
    Private _multEmpresa As Boolean
    Private _multEmpresaQtd As Integer
    Private _gestorLight As Boolean
    Private _gestorLightQtd As Integer

    ''' <summary>
    ''' _gestorFull pairs with _gestorfullQtd below, and the two are read and written through
    ''' GestorFull and GestorfullQtd.
    ''' </summary>
    Private _gestorFull As Boolean
    ''' <summary>
    ''' Spelled Gestorfull with a lowercase f, unlike GestorFull. Visual Basic ignores case, so both
    ''' names still resolve to the same members.
    ''' </summary>
    Private _gestorfullQtd As Integer
    Private _gestorOrcamento As Boolean
    Private _gestorOrcamentoQtd As Integer
    Private _gestorServico As Boolean
    Private _gestorServicoQtd As Integer
    Private _gestorNFe As Boolean
    Private _gestorNFeQtd As Integer
    ''' <summary>
    ''' The service items and the ModoGerencial and Ecommerce switches have a flag only, with no
    ''' quantity field.
    ''' </summary>
    Private _instalacao As Boolean
    ''' <summary>
    ''' Like _instalacao, these flags start False and change only through their own properties. No
    ''' method sets or clears them as a group.
    ''' </summary>
    Private _treinamento As Boolean
    Private _acompanhamento As Boolean
    Private _consultoria As Boolean
    Private _modoGerencial As Boolean
    Private _ecommerce As Boolean
#End Region
#Region "propriedades"
    ''' <summary>
    ''' Every property in this region reads or writes exactly one backing field, with no checks,
    ''' conversions or events. The order in which a caller sets them therefore does not matter, and
    ''' reading right after writing returns the value just written.
    ''' </summary>
    Public Property Ecommerce() As Boolean
        Get
            Return Me._ecommerce
        End Get
        Set(ByVal value As Boolean)
            Me._ecommerce = value
        End Set
    End Property
    ''' <summary>
    ''' A flag with no matching quantity, so there is no count to keep in step with it.
    ''' </summary>
    Public Property ModoGerencial() As Boolean
        Get
            Return Me._modoGerencial
        End Get
        Set(ByVal value As Boolean)
            Me._modoGerencial = value
        End Set
    End Property
    ''' <summary>
    ''' BalcaoQtd is declared here, apart from its flag property Balcao further down. The properties
    ''' follow a different order from the fields, so finding both halves of a pair means searching
    ''' by name.
    ''' </summary>
    Public Property BalcaoQtd() As Integer
        Get
            Return Me._balcaoQtd
        End Get
        Set(ByVal value As Integer)
            ' Stored as given, so 0, a negative number and a very large count are all accepted. A
            ' wider numeric value outside the Integer range raises OverflowException when it is
            ' converted, before this setter runs.
            Me._balcaoQtd = value
        End Set
    End Property
    ''' <summary>
    ''' Consultoria, Acompanhamento, Treinamento and Instalacao each hold a single flag, and a True
    ''' value carries no count.
    ''' </summary>
    Public Property Consultoria() As Boolean
        Get
            Return Me._consultoria
        End Get
        Set(ByVal value As Boolean)
            Me._consultoria = value
        End Set
    End Property
    Public Property Acompanhamento() As Boolean
        Get
            Return Me._acompanhamento
        End Get
        Set(ByVal value As Boolean)
            Me._acompanhamento = value
        End Set
    End Property
    Public Property Treinamento() As Boolean
        Get
            Return Me._treinamento
        End Get
        Set(ByVal value As Boolean)
            Me._treinamento = value
        End Set
    End Property
    Public Property Instalacao() As Boolean
        Get
            Return Me._instalacao
        End Get
        Set(ByVal value As Boolean)
            Me._instalacao = value
        End Set
    End Property
    ''' <summary>
    ''' GestorNFeQtd and GestorNFe set separate fields, so a caller that enables the module with a
    ''' count must make both assignments.
    ''' </summary>
    Public Property GestorNFeQtd() As Integer
        Get
            Return Me._gestorNFeQtd
        End Get
        Set(ByVal value As Integer)
            Me._gestorNFeQtd = value
        End Set
    End Property
    Public Property GestorNFe() As Boolean
        Get
            Return Me._gestorNFe
        End Get
        Set(ByVal value As Boolean)
            Me._gestorNFe = value
        End Set
    End Property
    Public Property GestorServicoQtd() As Integer
        Get
            Return Me._gestorServicoQtd
        End Get
        Set(ByVal value As Integer)
            Me._gestorServicoQtd = value
        End Set
    End Property
    Public Property GestorServico() As Boolean
        Get
            Return Me._gestorServico
        End Get
        Set(ByVal value As Boolean)
            Me._gestorServico = value
        End Set
    End Property
    Public Property GestorOrcamentoQtd() As Integer
        Get
            Return Me._gestorOrcamentoQtd
        End Get
        Set(ByVal value As Integer)
            Me._gestorOrcamentoQtd = value
        End Set
    End Property
    Public Property GestorOrcamento() As Boolean
        Get
            Return Me._gestorOrcamento
        End Get
        Set(ByVal value As Boolean)
            Me._gestorOrcamento = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _gestorfullQtd. A count set here stays as it is even if GestorFull is later
    ''' set to False.
    ''' </summary>
    Public Property GestorfullQtd() As Integer
        Get
            Return Me._gestorfullQtd
        End Get
        Set(ByVal value As Integer)
            Me._gestorfullQtd = value
        End Set
    End Property
    Public Property GestorFull() As Boolean
        Get
            Return Me._gestorFull
        End Get
        Set(ByVal value As Boolean)
            Me._gestorFull = value
        End Set
    End Property
    Public Property GestorLightQtd() As Integer
        Get
            Return Me._gestorLightQtd
        End Get
        Set(ByVal value As Integer)
            Me._gestorLightQtd = value
        End Set
    End Property
    Public Property GestorLight() As Boolean
        Get
            Return Me._gestorLight
        End Get
        Set(ByVal value As Boolean)
            Me._gestorLight = value
        End Set
    End Property
    Public Property MultEmpresaQtd() As Integer
        Get
            Return Me._multEmpresaQtd
        End Get
        Set(ByVal value As Integer)
            Me._multEmpresaQtd = value
        End Set
    End Property
    Public Property MultEmpresa() As Boolean
        Get
            Return Me._multEmpresa
        End Get
        Set(ByVal value As Boolean)
            Me._multEmpresa = value
        End Set
    End Property
    ''' <summary>
    ''' Counts follow the same rule throughout: setting CheckOutQtd to 3 while CheckOut is False
    ''' leaves CheckOut False and CheckOutQtd at 3.
    ''' </summary>
    Public Property CheckOutQtd() As Integer
        Get
            Return Me._checkOutQtd
        End Get
        Set(ByVal value As Integer)
            Me._checkOutQtd = value
        End Set
    End Property
    Public Property CheckOut() As Boolean
        Get
            Return Me._checkOut
        End Get
        Set(ByVal value As Boolean)
            Me._checkOut = value
        End Set
    End Property
    Public Property ConsultaPrecoQtd() As Integer
        Get
            Return Me._consultaPrecoQtd
        End Get
        Set(ByVal value As Integer)
            Me._consultaPrecoQtd = value
        End Set
    End Property
    Public Property ConsultaPreco() As Boolean
        Get
            Return Me._consultaPreco
        End Get
        Set(ByVal value As Boolean)
            Me._consultaPreco = value
        End Set
    End Property
    Public Property TabletQtd() As Integer
        Get
            Return Me._tabletQtd
        End Get
        Set(ByVal value As Integer)
            Me._tabletQtd = value
        End Set
    End Property
    Public Property Tablet() As Boolean
        Get
            Return Me._tablet
        End Get
        Set(ByVal value As Boolean)
            Me._tablet = value
        End Set
    End Property
    Public Property FastQtd() As Integer
        Get
            Return Me._fastQtd
        End Get
        Set(ByVal value As Integer)
            Me._fastQtd = value
        End Set
    End Property
    Public Property Fast() As Boolean
        Get
            Return Me._fast
        End Get
        Set(ByVal value As Boolean)
            Me._fast = value
        End Set
    End Property
    Public Property MicroTerminalQtd() As Integer
        Get
            Return Me._microTerminalQtd
        End Get
        Set(ByVal value As Integer)
            Me._microTerminalQtd = value
        End Set
    End Property
    Public Property MicroTerminal() As Boolean
        Get
            Return Me._microTerminal
        End Get
        Set(ByVal value As Boolean)
            Me._microTerminal = value
        End Set
    End Property
    ''' <summary>
    ''' DeliveryLancamentoQtd and DeliveryQtd are separate fields. Setting DeliveryQtd to 2 leaves
    ''' DeliveryLancamentoQtd at whatever it held, which is 0 on a new instance.
    ''' </summary>
    Public Property DeliveryLancamentoQtd() As Integer
        Get
            Return Me._deliveryLancamentoQtd
        End Get
        Set(ByVal value As Integer)
            Me._deliveryLancamentoQtd = value
        End Set
    End Property
    Public Property DeliveryLancamento() As Boolean
        Get
            Return Me._deliveryLancamento
        End Get
        Set(ByVal value As Boolean)
            Me._deliveryLancamento = value
        End Set
    End Property
    Public Property CartaoLancamentoQtd() As Integer
        Get
            Return Me._cartaoLancamentoQtd
        End Get
        Set(ByVal value As Integer)
            Me._cartaoLancamentoQtd = value
        End Set
    End Property
    Public Property CartaoLancamento() As Boolean
        Get
            Return Me._cartaoLancamento
        End Get
        Set(ByVal value As Boolean)
            Me._cartaoLancamento = value
        End Set
    End Property
    ''' <summary>
    ''' An Integer count next to the Integer MesaLancamento, so both properties of this pair take
    ''' numbers. Swapping the two in an assignment raises no type error.
    ''' </summary>
    Public Property MesaLancamentoQtd() As Integer
        Get
            Return Me._mesaLancamentoQtd
        End Get
        Set(ByVal value As Integer)
            Me._mesaLancamentoQtd = value
        End Set
    End Property
    ''' <summary>
    ''' Integer here, while ModuloMesaLancamento in cls_gw_sistema_licenca is Boolean. Copying
    ''' between the two must turn the number into a flag or back.
    ''' </summary>
    Public Property MesaLancamento() As Integer
        Get
            Return Me._mesaLancamento
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is kept unchanged, so 2 reads back as 2 rather than as 1 or True. Code
            ' that treats this value as on or off has to apply its own rule.
            Me._mesaLancamento = value
        End Set
    End Property
    ''' <summary>
    ''' Declared with a lowercase b. Visual Basic names are case-insensitive, so callers may write
    ''' BilheteiroQtd and reach this property.
    ''' </summary>
    Public Property bilheteiroQtd() As Integer
        Get
            ' Returns the stored count as is, 0 on a new instance, whether or not Bilheteiro is
            ' True.
            Return Me._bilheteiroQtd
        End Get
        Set(ByVal value As Integer)
            Me._bilheteiroQtd = value
        End Set
    End Property
    Public Property Bilheteiro() As Boolean
        Get
            Return Me._bilheteiro
        End Get
        Set(ByVal value As Boolean)
            Me._bilheteiro = value
        End Set
    End Property
    Public Property Balcao() As Boolean
        Get
            Return Me._balcao
        End Get
        Set(ByVal value As Boolean)
            Me._balcao = value
        End Set
    End Property
    Public Property DeliveryQtd() As Integer
        Get
            Return Me._deliveryQtd
        End Get
        Set(ByVal value As Integer)
            Me._deliveryQtd = value
        End Set
    End Property
    Public Property Delivery() As Boolean
        Get
            Return Me._delivery
        End Get
        Set(ByVal value As Boolean)
            Me._delivery = value
        End Set
    End Property
    Public Property CartaoQtd() As Integer
        Get
            Return Me._cartaoQtd
        End Get
        Set(ByVal value As Integer)
            Me._cartaoQtd = value
        End Set
    End Property
    Public Property Cartao() As Boolean
        Get
            Return Me._cartao
        End Get
        Set(ByVal value As Boolean)
            Me._cartao = value
        End Set
    End Property
    ''' <summary>
    ''' When a Double is converted to this Integer, Visual Basic rounds half to even: 2.5 becomes 2,
    ''' 3.5 becomes 4, and 2.6 becomes 3.
    ''' </summary>
    Public Property MesaQtd() As Integer
        Get
            Return Me._mesaQtd
        End Get
        Set(ByVal value As Integer)
            Me._mesaQtd = value
        End Set
    End Property
    ''' <summary>
    ''' Mesa is the last property. The class has no constructor or other method, so clearing every
    ''' module means creating a new instance or setting each property back to False or 0.
    ''' </summary>
    Public Property Mesa() As Boolean
        Get
            Return Me._mesa
        End Get
        Set(ByVal value As Boolean)
            Me._mesa = value
        End Set
    End Property
#End Region

End Class
