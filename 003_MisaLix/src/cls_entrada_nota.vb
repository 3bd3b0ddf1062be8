' Holds the state for entering a received NF-e invoice as a single object. Each section of the
' invoice is a public object built when the class is created. Private helpers cover the product
' catalog, stock history, financial accounts, taxes and payment forms. Two lists collect products
' and billing entries. The properties below only store and return their backing fields, with no
' checks or conversions.
Imports MySql.Data.MySqlClient
Partial Public Class cls_entrada_nota
    ''' <summary>
    ''' Every section object here uses New, so a fresh instance already holds empty section objects.
    ''' Callers can fill their fields directly instead of creating them first.
    ''' </summary>
    Public IdentificacaoNFe As New cls_identificacaoNfe
    Public DadosNfe As New cls_dadosNfe
    Public DocumentoRefereciado As New cls_documento_referenciado
    Public Emitente As New cls_emitente
    Public Destinatario As New cls_destinatario
    Public LocalRetirada As New cls_local_retirada
    Public LocalEntrega As New cls_local_entrega
    Public AutorizacaoXml As New cls_autorizacao_xml
    Public ProdutoNfe As New cls_produto
    Public ProdutoInformacao As New cls_informacoes_adicionais_produto
    Public InformacoesAdicinaisNfe As New cls_informacoes_adicinais_nfe
    Public Faturamento As New cls_cobranca_nfe
    Public TotalNfe As New cls_total_nfe
    Public TotalNfeIss As New cls_totalnfe_iss
    Public RetencaoImposto As New cls_retencao_tributo
    Public Fornecedor As New cls_cadastro_fornecedor
    Private _idProdutoLancamento As String
    ''' <summary>
    ''' These helpers are private, so outside code cannot reach them through this class.
    ''' </summary>
    Private ProdutoCadastro As New cls_produto_venda
    Private EstoqueControle As New cls_historico_estoque
    Private Financeiro As New cls_financeiro_contas
    ''' <summary>
    ''' Both lists start empty rather than Nothing, so adding items or reading Count works as soon
    ''' as the object exists.
    ''' </summary>
    Dim listaProdutoNfe As New List(Of cls_produto)
    Dim listaFaturamento As New List(Of cls_cobranca_nfe)
    ''' <summary>
    ''' Unlike the fields around it, this one has no New, so it stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Dim Ultilitario As cls_utilitarios
    Dim Imposto As New cls_nfe_impostos
    Dim cadastroFormaPagamento As New cls_cadastro_formas_recebimento
    ''' <summary>
    ''' The store ID for registration is kept as String, while the stock and change store IDs below
    ''' are Double. Comparing these values needs a conversion first.
    ''' </summary>
    Private _idLojaCadastro As String
    Private _numeroControleNfe As String
    Private _descontoManual As String
    Private _acrescimoManual As String
    Private _bonificada As String
    Private _tipoEntrada As String
    Private _numeroPedidoCompra As String
    Private _idProdutoLancamentoNfe As String
    Private _entradaXml As Boolean
    Private _dataInicial As String
    Private _dataFinal As String
    Private _motivoExclusao As String
    ''' <summary>
    ''' As a Double this defaults to 0 when it is never set, not Nothing.
    ''' </summary>
    Private _idLojaEstoque As Double
    Private _setorEstoque As String
    Private _idLojaAltera As Double

   

    ''================================= ESTOQUE  ============================ 
    Public Property IdLojaAltera As Double
        Get
            Return _idLojaAltera
        End Get
        Set(ByVal value As Double)
            _idLojaAltera = value
        End Set
    End Property

    Public Property SetorEstoque As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property
    Public Property IdLojaEstoque As Double
        Get
            Return _idLojaEstoque
        End Get
        Set(ByVal value As Double)
            _idLojaEstoque = value
        End Set
    End Property

    ''========================================================================
    Public Property MotivoExclusao As String
        Get
            Return _motivoExclusao
        End Get
        Set(ByVal value As String)
            _motivoExclusao = value
        End Set
    End Property
    ''' <summary>
    ''' Both query dates are plain strings. No date parsing or check that the start comes before the
    ''' end happens here.
    ''' </summary>
    Public Property DataFinalConsulta As String
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As String)
            _dataFinal = value
        End Set
    End Property
    Public Property DataInicialConsulta As String
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As String)
            _dataInicial = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to False until a caller sets it.
    ''' </summary>
    Public Property EntradaXml As Boolean
        Get
            Return _entradaXml
        End Get
        Set(ByVal value As Boolean)
            _entradaXml = value
        End Set
    End Property

    Public Property IdProdutoLancamentoNfe As String
        Get
            Return _idProdutoLancamentoNfe
        End Get
        Set(ByVal value As String)
            _idProdutoLancamentoNfe = value
        End Set
    End Property
    Public Property NumeroPedidoCompra As String
        Get
            Return _numeroPedidoCompra
        End Get
        Set(ByVal value As String)
            _numeroPedidoCompra = value
        End Set
    End Property
    Public Property TipoEntrada As String
        Get
            Return _tipoEntrada
        End Get
        Set(ByVal value As String)
            _tipoEntrada = value
        End Set
    End Property
    Public Property Bonificada As String
        Get
            Return _bonificada
        End Get
        Set(ByVal value As String)
            _bonificada = value
        End Set
    End Property

    ''' <summary>
    ''' The manual surcharge and discount are kept as text. Any number format or non-numeric value
    ''' passes through unchanged.
    ''' </summary>
    Public Property AcrescimoManual As String
        Get
            Return _acrescimoManual
        End Get
        Set(ByVal value As String)
            _acrescimoManual = value
        End Set
    End Property

    Public Property DescontoManual As String
        Get
            Return _descontoManual
        End Get
        Set(ByVal value As String)
            _descontoManual = value
        End Set
    End Property

    ''' <summary>
    ''' The public name differs from its backing field, _numeroControleNfe. Both refer to the same
    ''' value.
    ''' </summary>
    Public Property NumeroControle As String
        Get
            Return _numeroControleNfe
        End Get
        Set(ByVal value As String)
            _numeroControleNfe = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
End Class
