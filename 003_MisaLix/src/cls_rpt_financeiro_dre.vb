Partial Public Class cls_rpt_financeiro_dre
    ' ============================================================================
    ' DECLARAÇÃO DE CLASSES VINCULADAS
    ' ============================================================================
    Private vendasProduto As New cls_rpt_vendas_produtos
    ''' <summary>
    ''' Like vendasProduto above, these helpers are built with each report instance before any
    ''' constructor body runs, and no two instances share them.
    ''' </summary>
    Private utilitariosClasse As New cls_utilitarios
    Private cadastroProduto As New cls_produto_venda
    Private conciliacao As New cls_financeiro_conciliacao_caixa
    Private financeiro As New cls_financeiro_contas
    Private dreConfig As New cls_financeiro_config_dre
    Private transferencia As New cls_financeiro_transferencia
    Private estoque As New cls_historico_estoque
    Private compras As New cls_entrada_nota

    Private _idLojaCadastro As String
    ''' <summary>
    ''' MesInicial is held as a String while MesFinal is an Integer, so code comparing the two ends
    ''' of the month range has to convert one of them first.
    ''' </summary>
    Private _mesInicial As String
    ''' <summary>
    ''' MesFinal and AnoDre are 0 until assigned, which is not a valid month or a realistic year.
    ''' </summary>
    Private _mesFinal As Integer
    Private _anoDre As Integer
    Private _ocorrenciaDre As String
    ''' <summary>
    ''' Both flags start False, so unless they are set, entries count whether settled or not and
    ''' stock costs are included.
    ''' </summary>
    Private _contasCompensadas As Boolean
    Private _ignorarEstoque As Boolean
    ''' <summary>
    ''' Each report line has its own selection, and until one is assigned it holds the default value
    ''' of SelecaoPlanoContaDre.
    ''' </summary>
    Private _selecaoPlanoContaImpostoSobreVenda As SelecaoPlanoContaDre
    Private _selecaoPlanoContaDespesaComTaxas As SelecaoPlanoContaDre
    Private _selecaoPlanoContaDespesasAdministrativa As SelecaoPlanoContaDre
    Private _selecaoPlanoContaDespesasVariaveis As SelecaoPlanoContaDre
    Private _selecaoPlanoContaCustoFixo As SelecaoPlanoContaDre
    Private _selecaoPlanoContaVendaBens As SelecaoPlanoContaDre
    Private _selecaoPlanoContaCustoVendaBens As SelecaoPlanoContaDre
    Private _selecaoPlanoContaInvestimentos As SelecaoPlanoContaDre
    Private _selecaoPlanoContaImpostoRenda As SelecaoPlanoContaDre
    Private _selecaoPlanoContaDistribuicaoLucro As SelecaoPlanoContaDre


    ' ============================================================================
    ' PROPRIEDADES PÚBLICAS - SELEÇÃO DE PLANOS DE CONTA
    ' ============================================================================

    ''' <summary>
    ''' Plano de conta selecionado para "Distribuição de Lucros"
    ''' </summary>
    Public Property SelecaoPlanoContaDistribuicaoLucro As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaDistribuicaoLucro
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaDistribuicaoLucro = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Imposto de Renda"
    ''' </summary>
    Public Property SelecaoPlanoContaImpostoRenda As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaImpostoRenda
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaImpostoRenda = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Investimentos"
    ''' </summary>
    Public Property SelecaoPlanoContaInvestimentos As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaInvestimentos
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaInvestimentos = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Custos das Vendas"
    ''' </summary>
    Public Property SelecaoPlanoContaCustoVendaBens As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaCustoVendaBens
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaCustoVendaBens = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Vendas de Bens"
    ''' </summary>
    Public Property SelecaoPlanoContaVendaBens As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaVendaBens
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaVendaBens = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Custos Fixos"
    ''' </summary>
    Public Property SelecaoPlanoContaCustoFixo As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaCustoFixo
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaCustoFixo = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Despesas Variáveis"
    ''' </summary>
    Public Property SelecaoPlanoContaDespesasVariaveis As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaDespesasVariaveis
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaDespesasVariaveis = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Despesas Administrativas"
    ''' </summary>
    Public Property SelecaoPlanoContaDespesasAdministrativa As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaDespesasAdministrativa
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaDespesasAdministrativa = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Despesa com Taxas"
    ''' </summary>
    Public Property SelecaoPlanoContaDespesaComTaxas As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaDespesaComTaxas
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaDespesaComTaxas = value
        End Set
    End Property


    ''' <summary>
    ''' Plano de conta selecionado para "Imposto sobre Venda"
    ''' </summary>
    Public Property SelecaoPlanoContaImpostoSobreVenda As SelecaoPlanoContaDre
        Get
            Return _selecaoPlanoContaImpostoSobreVenda
        End Get
        Set(value As SelecaoPlanoContaDre)
            _selecaoPlanoContaImpostoSobreVenda = value
        End Set
    End Property


    ' ============================================================================
    ' PROPRIEDADES PÚBLICAS - CONFIGURAÇÕES DO RELATÓRIO
    ' ============================================================================

    ''' <summary>
    ''' Define se custos e despesas com estoque devem ser ignorados no cálculo
    ''' </summary>
    Public Property IgnorarEstoque As Boolean
        Get
            Return _ignorarEstoque
        End Get
        Set(value As Boolean)
            _ignorarEstoque = value
        End Set
    End Property


    ''' <summary>
    ''' Define se devem ser consideradas apenas as contas compensadas
    ''' </summary>
    Public Property ContasCompensadas As Boolean
        Get
            Return _contasCompensadas
        End Get
        Set(value As Boolean)
            _contasCompensadas = value
        End Set
    End Property


    ''' <summary>
    ''' Define como as datas são usadas para filtrar os dados
    ''' </summary>
    Public Property OcorrenciaDre As String
        Get
            Return _ocorrenciaDre
        End Get
        Set(value As String)
            ' The setter does not check the text against any set of allowed values, so an unknown
            ' value is kept as given.
            _ocorrenciaDre = value
        End Set
    End Property


    ''' <summary>
    ''' Ano de referência do DRE
    ''' </summary>
    Public Property AnoDre As Integer
        Get
            Return _anoDre
        End Get
        Set(value As Integer)
            ' Any integer is accepted, including 0 or a negative year.
            _anoDre = value
        End Set
    End Property


    ''' <summary>
    ''' Mês final do período do DRE
    ''' </summary>
    Public Property MesFinal As Integer
        Get
            Return _mesFinal
        End Get
        Set(value As Integer)
            ' The value is stored unchanged, with no 1 to 12 check and no check that it is not
            ' before MesInicial.
            _mesFinal = value
        End Set
    End Property


    ''' <summary>
    ''' Mês inicial do período do DRE
    ''' </summary>
    Public Property MesInicial As String
        Get
            Return _mesInicial
        End Get
        Set(value As String)
            ' The text is stored as given, with no parsing or month-range check, so an empty or
            ' non-numeric value is accepted here.
            _mesInicial = value
        End Set
    End Property


    ''' <summary>
    ''' ID da loja para qual o relatório está sendo gerado
    ''' </summary>
    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            ' The store ID is kept as text without trimming or a format check, and it is Nothing
            ' until set.
            _idLojaCadastro = value
        End Set
    End Property


End Class
