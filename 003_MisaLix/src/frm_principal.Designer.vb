Partial Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_principal))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ReduceOperation1 As DevExpress.XtraBars.Ribbon.ReduceOperation = New DevExpress.XtraBars.Ribbon.ReduceOperation()
        Dim XYDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim XYDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim XYDiagram3 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series5 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SimpleDiagram2 As DevExpress.XtraCharts.SimpleDiagram = New DevExpress.XtraCharts.SimpleDiagram()
        Dim Series7 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PieSeriesLabel1 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel()
        Dim PiePointOptions2 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
        Dim PieSeriesView2 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Dim PieSeriesLabel2 As DevExpress.XtraCharts.PieSeriesLabel = New DevExpress.XtraCharts.PieSeriesLabel()
        Dim PiePointOptions1 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions()
        Dim PieSeriesView1 As DevExpress.XtraCharts.PieSeriesView = New DevExpress.XtraCharts.PieSeriesView()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProdutosNaoVendidos = New DevExpress.XtraBars.BarButtonItem()
        Me.btncomissoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btndescontos = New DevExpress.XtraBars.BarButtonItem()
        Me.btncouvert = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem49 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem60 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem53 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem50 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem54 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem61 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.ist = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem46 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem47 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem48 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem8 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem41 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReceitasDespesas = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem42 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem43 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem58 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem59 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRastreamentoRelatorio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFichaKardexRelatorio = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem76 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem96 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblVersao = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem10 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem39 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem52 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem36 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem11 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem37 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem38 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem12 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem40 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem51 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem55 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem56 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem57 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnControleLicenca = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem45 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem13 = New DevExpress.XtraBars.BarSubItem()
        Me.btnCadastroSetorImpressao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroUnidadeVenda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroGrupoSubGrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroObservacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuCadastroProduto = New DevExpress.XtraBars.BarSubItem()
        Me.btnCadastroProdutoVenda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroEtiqueta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroFichaTecnica = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTabelaPreco = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroMarkup = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroSetorEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportacaoCadastro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportacaoEcommerce = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem62 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem14 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem15 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem67 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem68 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem72 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarteiraBancaria = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem74 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBarItemFeriados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDreConfig = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMenuOrcamentoCadastro = New DevExpress.XtraBars.BarSubItem()
        Me.btnCadastroComissaoOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroFinanceiroDepartamento = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem66 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem69 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem70 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMemoExEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.BarSubItem16 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem73 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem75 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem79 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem80 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem81 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem82 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem18 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem83 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem84 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem19 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem99 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem100 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem86 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem88 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem89 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem90 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem91 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem92 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem22 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem93 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem94 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem97 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem23 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem95 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.cboLojas = New DevExpress.XtraBars.BarEditItem()
        Me.repositoryILUpEditLojas = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.btnLogOff = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem24 = New DevExpress.XtraBars.BarSubItem()
        Me.btnPerfil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperadores = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem25 = New DevExpress.XtraBars.BarSubItem()
        Me.btnFornecedor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem26 = New DevExpress.XtraBars.BarSubItem()
        Me.btnEntregadores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTransportadora = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem27 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMalaDireta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMalaDiretaMenuNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem28 = New DevExpress.XtraBars.BarSubItem()
        Me.btnMenuCadastroSubCliente = New DevExpress.XtraBars.BarSubItem()
        Me.btnCategoriaCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSetoresContato = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTipoContato = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRamoAtividade = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem30 = New DevExpress.XtraBars.BarSubItem()
        Me.btnCadDescontos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem31 = New DevExpress.XtraBars.BarSubItem()
        Me.btnGrupoTributacao = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem32 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem64 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem33 = New DevExpress.XtraBars.BarSubItem()
        Me.btnRegimeTributario = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem98 = New DevExpress.XtraBars.BarButtonItem()
        Me.btncfop = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNcm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNaturezaOperacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIssFederalMunicipal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCodigoCest = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIssMunicipal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprasSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprasCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprasCalendario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEntradaNotaFiscal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprasGestorNfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinanceiro_Concilia_Caixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerenciamentoConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLivroCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFluxoCaixa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRastreamentoProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem20 = New DevExpress.XtraBars.BarSubItem()
        Me.btnNovaRevenda = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMalaDiretaMenu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem34 = New DevExpress.XtraBars.BarSubItem()
        Me.btnGerarRps = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNFeConfig = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNFeEmissao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNFeGestor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem44 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFaturamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrcamentoTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLancamentoReceitaDespesa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrcamentoGestor = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage4 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup19 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup25 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoPromocoes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup23 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoMalaDireta = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup20 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCadastroFinanceiro = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoArquivoDigital = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoBilheteiro = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgCadastroRevenda = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.categoriaEstoque = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup29 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup30 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup31 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup32 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup43 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup33 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup34 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup39 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.categoriaCompras = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup28 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup14 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.categoriaFinanceiro = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup35 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFaturamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup36 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup38 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup37 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoReceitaDespesas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoNfe = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup40 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup41 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup42 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoRelatorios = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFiscal = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.mnuGwSistema = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RepositoryItemMemoExEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.RibbonStatusBar2 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.imglista = New DevExpress.Utils.ImageCollection(Me.components)
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarSubItem21 = New DevExpress.XtraBars.BarSubItem()
        Me.nbcInformacoes = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Vendas_Produtos = New DevExpress.XtraTab.XtraTabPage()
        Me.lycVendaProduto = New DevExpress.XtraLayout.LayoutControl()
        Me.chc_Produtos_Vendedor = New DevExpress.XtraCharts.ChartControl()
        Me.chc_produos_modulo = New DevExpress.XtraCharts.ChartControl()
        Me.chc_vendas_subgrupo = New DevExpress.XtraCharts.ChartControl()
        Me.chc_vendas_produto = New DevExpress.XtraCharts.ChartControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciVendaProdutoGraficoPizza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.bgwMaisVendidos = New System.ComponentModel.BackgroundWorker()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryILUpEditLojas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imglista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nbcInformacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbcInformacoes.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Vendas_Produtos.SuspendLayout()
        CType(Me.lycVendaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lycVendaProduto.SuspendLayout()
        CType(Me.chc_Produtos_Vendedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chc_produos_modulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chc_vendas_subgrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chc_vendas_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVendaProdutoGraficoPizza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonGroup1, Me.BarButtonItem1, Me.BarSubItem1, Me.BarButtonItem8, Me.BarStaticItem1, Me.BarSubItem2, Me.BarSubItem3, Me.BarCheckItem1, Me.BarButtonItem9, Me.BarSubItem4, Me.BarButtonItem2, Me.BarButtonItem10, Me.BarSubItem5, Me.BarButtonItem6, Me.btncomissoes, Me.btndescontos, Me.btncouvert, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarStaticItem2, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarSubItem6, Me.BarButtonItem5, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarSubItem7, Me.BarButtonItem25, Me.BarButtonItem26, Me.ist, Me.BarButtonItem7, Me.BarButtonItem27, Me.BarSubItem8, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarSubItem9, Me.BarButtonItem4, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem35, Me.lblVersao, Me.BarSubItem10, Me.BarButtonItem36, Me.BarSubItem11, Me.BarButtonItem37, Me.BarButtonItem38, Me.BarButtonItem39, Me.BarSubItem12, Me.BarButtonItem3, Me.BarButtonItem40, Me.BarButtonItem41, Me.BarButtonItem42, Me.BarButtonItem43, Me.btnControleLicenca, Me.BarButtonItem45, Me.BarButtonItem46, Me.BarButtonItem47, Me.BarButtonItem48, Me.BarButtonItem49, Me.BarButtonItem50, Me.BarButtonItem51, Me.BarButtonItem52, Me.BarButtonItem53, Me.BarButtonItem54, Me.BarStaticItem4, Me.BarButtonItem55, Me.BarButtonItem56, Me.BarButtonItem57, Me.BarButtonItem58, Me.BarButtonItem59, Me.BarButtonItem60, Me.BarButtonItem61, Me.BarSubItem13, Me.BarButtonItem62, Me.btnCadastroSetorImpressao, Me.btnCadastroUnidadeVenda, Me.BarSubItem14, Me.BarButtonItem66, Me.BarSubItem15, Me.BarButtonItem67, Me.BarButtonItem68, Me.BarButtonItem69, Me.BarButtonItem70, Me.btnCadastroGrupoSubGrupo, Me.BarButtonItem72, Me.BarEditItem1, Me.BarSubItem16, Me.BarButtonItem73, Me.BarButtonItem74, Me.BarButtonItem75, Me.btnMenuCadastroProduto, Me.btnCadastroProdutoVenda, Me.btnCadastroEtiqueta, Me.btnCadastroObservacao, Me.BarButtonItem79, Me.BarButtonItem80, Me.BarButtonItem81, Me.BarButtonItem82, Me.BarSubItem18, Me.BarButtonItem83, Me.BarButtonItem84, Me.BarSubItem19, Me.btnCadastroSetorEstoque, Me.BarButtonItem86, Me.btnCadastroFichaTecnica, Me.BarButtonItem88, Me.BarButtonItem89, Me.BarButtonItem90, Me.BarButtonItem91, Me.BarButtonItem92, Me.BarSubItem22, Me.BarButtonItem93, Me.BarButtonItem94, Me.BarSubItem23, Me.BarButtonItem95, Me.btnGerarOrcamento, Me.BarButtonItem97, Me.cboLojas, Me.btnLogOff, Me.btnTabelaPreco, Me.BarSubItem24, Me.btnPerfil, Me.btnOperadores, Me.BarSubItem25, Me.btnFornecedor, Me.BarSubItem26, Me.btnEntregadores, Me.BarSubItem27, Me.btnMalaDireta, Me.BarSubItem28, Me.btnMenuCadastroSubCliente, Me.btnCategoriaCliente, Me.btnSetoresContato, Me.btnTipoContato, Me.btnRamoAtividade, Me.btnClientes, Me.BarSubItem30, Me.btnCadDescontos, Me.BarSubItem31, Me.btnGrupoTributacao, Me.BarSubItem32, Me.BarButtonItem64, Me.BarSubItem33, Me.BarButtonItem98, Me.btncfop, Me.btnNcm, Me.btnNaturezaOperacao, Me.btnIssFederalMunicipal, Me.btnIssMunicipal, Me.btnRegimeTributario, Me.btnComprasSolicitacao, Me.btnComprasCotacao, Me.btnComprasCalendario, Me.btnEntradaNotaFiscal, Me.btnBarItemFeriados, Me.btnComprasGestorNfe, Me.btnFinanceiro_Concilia_Caixa, Me.btnGerenciamentoConta, Me.btnLivroCaixa, Me.btnFluxoCaixa, Me.btnRastreamentoProduto, Me.btnDreConfig, Me.btnExportacaoCadastro, Me.btnCodigoCest, Me.btnRastreamentoRelatorio, Me.btnFichaKardexRelatorio, Me.BarSubItem20, Me.btnNovaRevenda, Me.btnReceitasDespesas, Me.btnProdutosNaoVendidos, Me.btnCadastroMarkup, Me.btnMalaDiretaMenu, Me.btnMalaDiretaMenuNovo, Me.BarSubItem34, Me.btnGerarRps, Me.btnNFeConfig, Me.btnNFeEmissao, Me.btnNFeGestor, Me.BarButtonItem44, Me.BarButtonItem76, Me.BarButtonItem96, Me.btnMenuOrcamentoCadastro, Me.btnCadastroComissaoOrcamento, Me.BarButtonItem99, Me.BarButtonItem100, Me.btnFaturamento, Me.btnCarteiraBancaria, Me.btnExportacaoEcommerce, Me.btnTransportadora, Me.btnOrcamentoTransferencia, Me.btnLancamentoReceitaDespesa, Me.btnCadastroFinanceiroDepartamento, Me.btnOrcamentoGestor})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 232
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage4, Me.categoriaEstoque, Me.categoriaCompras, Me.categoriaFinanceiro, Me.grupoOrcamento, Me.grupoNfe, Me.grupoRelatorios, Me.mnuGwSistema, Me.RibbonPage2})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoExEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemComboBox2, Me.RepositoryItemComboBox3, Me.RepositoryItemMemoExEdit2, Me.repositoryILUpEditLojas})
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.Size = New System.Drawing.Size(1023, 118)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "Cadastros"
        Me.BarButtonGroup1.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarButtonGroup1.Id = 1
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Cadastros"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Opções"
        Me.BarSubItem1.Id = 3
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Finalizar Sistema"
        Me.BarButtonItem8.Id = 3
        Me.BarButtonItem8.LargeGlyph = Global.MisaLix.My.Resources.Resources.desliga32x32
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Teste"
        Me.BarStaticItem1.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.BarStaticItem1.Id = 4
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem1.Width = 100
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Cadastros"
        Me.BarSubItem2.Glyph = CType(resources.GetObject("BarSubItem2.Glyph"), System.Drawing.Image)
        Me.BarSubItem2.Id = 6
        Me.BarSubItem2.LargeGlyph = CType(resources.GetObject("BarSubItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem9, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Operadores"
        Me.BarCheckItem1.Id = 8
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Perfil"
        Me.BarButtonItem9.Id = 9
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Perfil"
        Me.BarSubItem3.Glyph = CType(resources.GetObject("BarSubItem3.Glyph"), System.Drawing.Image)
        Me.BarSubItem3.Id = 7
        Me.BarSubItem3.LargeGlyph = CType(resources.GetObject("BarSubItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Cadastros"
        Me.BarSubItem4.Glyph = CType(resources.GetObject("BarSubItem4.Glyph"), System.Drawing.Image)
        Me.BarSubItem4.Id = 12
        Me.BarSubItem4.LargeGlyph = CType(resources.GetObject("BarSubItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem16, "Observações"), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItem17, False), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem23, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.Caption Or DevExpress.XtraBars.BarLinkUserDefines.PaintStyle), DevExpress.XtraBars.BarLinkUserDefines), Me.BarSubItem7, "Produtos", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Perfil"
        Me.BarButtonItem2.Id = 13
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Operadores"
        Me.BarButtonItem10.Id = 14
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Entregadores"
        Me.BarButtonItem11.Id = 21
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Grupo e Subgrupo"
        Me.BarButtonItem12.Id = 22
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Setores de Impressão"
        Me.BarButtonItem13.Id = 23
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Formas de Recebimento"
        Me.BarButtonItem14.Id = 24
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Unidades Venda/Compra"
        Me.BarButtonItem15.Id = 25
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Observa"
        Me.BarButtonItem16.Id = 26
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Serviço/Atendimento"
        Me.BarButtonItem17.Id = 27
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Desconto"
        Me.BarButtonItem18.Id = 29
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Planos de Conta"
        Me.BarButtonItem19.Id = 30
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Bancos"
        Me.BarButtonItem20.Id = 31
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Fornecedores"
        Me.BarButtonItem23.Id = 36
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Prodtos"
        Me.BarSubItem7.Id = 38
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem25), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem26)})
        Me.BarSubItem7.Name = "BarSubItem7"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Produtos de Vendas/Estoque"
        Me.BarButtonItem25.Id = 39
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "Ficha Técnica"
        Me.BarButtonItem26.Id = 40
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Vendas"
        Me.BarSubItem5.Glyph = CType(resources.GetObject("BarSubItem5.Glyph"), System.Drawing.Image)
        Me.BarSubItem5.Id = 16
        Me.BarSubItem5.LargeGlyph = CType(resources.GetObject("BarSubItem5.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem6, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProdutosNaoVendidos), New DevExpress.XtraBars.LinkPersistInfo(Me.btncomissoes), New DevExpress.XtraBars.LinkPersistInfo(Me.btndescontos), New DevExpress.XtraBars.LinkPersistInfo(Me.btncouvert), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem49), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem60), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem53)})
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Produtos Vendidos"
        Me.BarButtonItem6.Id = 17
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'btnProdutosNaoVendidos
        '
        Me.btnProdutosNaoVendidos.Caption = "Produtos Não Vendidos"
        Me.btnProdutosNaoVendidos.Id = 206
        Me.btnProdutosNaoVendidos.Name = "btnProdutosNaoVendidos"
        '
        'btncomissoes
        '
        Me.btncomissoes.Caption = "Comissões"
        Me.btncomissoes.Id = 18
        Me.btncomissoes.Name = "btncomissoes"
        '
        'btndescontos
        '
        Me.btndescontos.Caption = "Descontos"
        Me.btndescontos.Id = 19
        Me.btndescontos.Name = "btndescontos"
        '
        'btncouvert
        '
        Me.btncouvert.Caption = "Couvert Médio"
        Me.btncouvert.Id = 20
        Me.btncouvert.Name = "btncouvert"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Cupons"
        Me.BarButtonItem22.Id = 33
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem49
        '
        Me.BarButtonItem49.Caption = "Cortesia"
        Me.BarButtonItem49.Id = 75
        Me.BarButtonItem49.Name = "BarButtonItem49"
        '
        'BarButtonItem60
        '
        Me.BarButtonItem60.Caption = "Penduras"
        Me.BarButtonItem60.Id = 88
        Me.BarButtonItem60.Name = "BarButtonItem60"
        '
        'BarButtonItem53
        '
        Me.BarButtonItem53.Caption = "Resumo de Movimento"
        Me.BarButtonItem53.Id = 79
        Me.BarButtonItem53.Name = "BarButtonItem53"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Desconto"
        Me.BarStaticItem2.Id = 28
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Produtos de Vendas"
        Me.BarButtonItem21.Id = 32
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Compras"
        Me.BarSubItem6.Glyph = CType(resources.GetObject("BarSubItem6.Glyph"), System.Drawing.Image)
        Me.BarSubItem6.Id = 34
        Me.BarSubItem6.LargeGlyph = CType(resources.GetObject("BarSubItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem50), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem54), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem61)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Compras Realizadas"
        Me.BarButtonItem5.Id = 35
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem50
        '
        Me.BarButtonItem50.Caption = "Cotação"
        Me.BarButtonItem50.Id = 76
        Me.BarButtonItem50.Name = "BarButtonItem50"
        '
        'BarButtonItem54
        '
        Me.BarButtonItem54.Caption = "Análise de Compras"
        Me.BarButtonItem54.Id = 80
        Me.BarButtonItem54.Name = "BarButtonItem54"
        '
        'BarButtonItem61
        '
        Me.BarButtonItem61.Caption = "Solicitação de Compras"
        Me.BarButtonItem61.Id = 88
        Me.BarButtonItem61.Name = "BarButtonItem61"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Fixa Técnica"
        Me.BarButtonItem24.Id = 37
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'ist
        '
        Me.ist.Caption = "Histórico"
        Me.ist.Glyph = CType(resources.GetObject("ist.Glyph"), System.Drawing.Image)
        Me.ist.Id = 41
        Me.ist.LargeGlyph = CType(resources.GetObject("ist.LargeGlyph"), System.Drawing.Image)
        Me.ist.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem7, "Mesas Fechadas"), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem27), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem29), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItem30, False), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem46), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem47), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Caption, Me.BarButtonItem48, "Produtos Excluidos")})
        Me.ist.Name = "ist"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 42
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Produtos Transferidos"
        Me.BarButtonItem27.Id = 43
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Reabertura de Mesa/Cartão"
        Me.BarButtonItem29.Id = 46
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Descontos Realizados"
        Me.BarButtonItem30.Id = 47
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem46
        '
        Me.BarButtonItem46.Caption = "Pagamento/Retirada Caixa"
        Me.BarButtonItem46.Id = 72
        Me.BarButtonItem46.Name = "BarButtonItem46"
        '
        'BarButtonItem47
        '
        Me.BarButtonItem47.Caption = "Troco Extra"
        Me.BarButtonItem47.Id = 73
        Me.BarButtonItem47.Name = "BarButtonItem47"
        '
        'BarButtonItem48
        '
        Me.BarButtonItem48.Caption = "Produtos Cancelados"
        Me.BarButtonItem48.Id = 74
        Me.BarButtonItem48.Name = "BarButtonItem48"
        '
        'BarSubItem8
        '
        Me.BarSubItem8.Caption = "Resultado"
        Me.BarSubItem8.Glyph = CType(resources.GetObject("BarSubItem8.Glyph"), System.Drawing.Image)
        Me.BarSubItem8.Id = 44
        Me.BarSubItem8.LargeGlyph = CType(resources.GetObject("BarSubItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem8.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem32), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem41), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReceitasDespesas), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem42), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItem43, False), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31)})
        Me.BarSubItem8.Name = "BarSubItem8"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Vendas X Compras"
        Me.BarButtonItem28.Id = 45
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "Dre"
        Me.BarButtonItem32.Id = 49
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem41
        '
        Me.BarButtonItem41.Caption = "Ponto de Equilíbrio"
        Me.BarButtonItem41.Id = 67
        Me.BarButtonItem41.Name = "BarButtonItem41"
        '
        'btnReceitasDespesas
        '
        Me.btnReceitasDespesas.Caption = "Receitas X Despesas"
        Me.btnReceitasDespesas.Id = 205
        Me.btnReceitasDespesas.Name = "btnReceitasDespesas"
        '
        'BarButtonItem42
        '
        Me.BarButtonItem42.Caption = "Markup"
        Me.BarButtonItem42.Id = 68
        Me.BarButtonItem42.Name = "BarButtonItem42"
        '
        'BarButtonItem43
        '
        Me.BarButtonItem43.Caption = "Gerente Virtual"
        Me.BarButtonItem43.Id = 69
        Me.BarButtonItem43.Name = "BarButtonItem43"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Balancete"
        Me.BarButtonItem31.Id = 48
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "Estoque"
        Me.BarSubItem9.Glyph = CType(resources.GetObject("BarSubItem9.Glyph"), System.Drawing.Image)
        Me.BarSubItem9.Id = 50
        Me.BarSubItem9.LargeGlyph = CType(resources.GetObject("BarSubItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem58), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem33), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem59), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem34), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem35), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRastreamentoRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFichaKardexRelatorio), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem76), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem96)})
        Me.BarSubItem9.Name = "BarSubItem9"
        '
        'BarButtonItem58
        '
        Me.BarButtonItem58.Caption = "Setor Estoque"
        Me.BarButtonItem58.Id = 86
        Me.BarButtonItem58.Name = "BarButtonItem58"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Inventário"
        Me.BarButtonItem4.Id = 51
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "Requisições"
        Me.BarButtonItem33.Id = 52
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem59
        '
        Me.BarButtonItem59.Caption = "Produção"
        Me.BarButtonItem59.Id = 87
        Me.BarButtonItem59.Name = "BarButtonItem59"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "Posição de Estoque"
        Me.BarButtonItem34.Id = 53
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "Transferências entre Estoques"
        Me.BarButtonItem35.Id = 54
        Me.BarButtonItem35.Name = "BarButtonItem35"
        '
        'btnRastreamentoRelatorio
        '
        Me.btnRastreamentoRelatorio.Caption = "Rastreamento de Produto"
        Me.btnRastreamentoRelatorio.Id = 201
        Me.btnRastreamentoRelatorio.Name = "btnRastreamentoRelatorio"
        '
        'btnFichaKardexRelatorio
        '
        Me.btnFichaKardexRelatorio.Caption = "Ficha Kardex"
        Me.btnFichaKardexRelatorio.Id = 202
        Me.btnFichaKardexRelatorio.Name = "btnFichaKardexRelatorio"
        '
        'BarButtonItem76
        '
        Me.BarButtonItem76.Caption = "Solicitação Transferência"
        Me.BarButtonItem76.Id = 217
        Me.BarButtonItem76.Name = "BarButtonItem76"
        '
        'BarButtonItem96
        '
        Me.BarButtonItem96.Caption = "Solicitação Requisição"
        Me.BarButtonItem96.Id = 218
        Me.BarButtonItem96.Name = "BarButtonItem96"
        '
        'lblVersao
        '
        Me.lblVersao.Caption = "Gw"
        Me.lblVersao.Glyph = CType(resources.GetObject("lblVersao.Glyph"), System.Drawing.Image)
        Me.lblVersao.Id = 55
        Me.lblVersao.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.ItemAppearance.Normal.Options.UseFont = True
        Me.lblVersao.LargeGlyph = CType(resources.GetObject("lblVersao.LargeGlyph"), System.Drawing.Image)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSubItem10
        '
        Me.BarSubItem10.Caption = "Faturamento"
        Me.BarSubItem10.Glyph = CType(resources.GetObject("BarSubItem10.Glyph"), System.Drawing.Image)
        Me.BarSubItem10.Id = 56
        Me.BarSubItem10.LargeGlyph = CType(resources.GetObject("BarSubItem10.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem10.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem39), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItem52, False)})
        Me.BarSubItem10.Name = "BarSubItem10"
        '
        'BarButtonItem39
        '
        Me.BarButtonItem39.Caption = "Faturamento"
        Me.BarButtonItem39.Id = 61
        Me.BarButtonItem39.Name = "BarButtonItem39"
        '
        'BarButtonItem52
        '
        Me.BarButtonItem52.Caption = "Faturamento Ano/Mês"
        Me.BarButtonItem52.Id = 78
        Me.BarButtonItem52.Name = "BarButtonItem52"
        '
        'BarButtonItem36
        '
        Me.BarButtonItem36.Caption = "Conciliação de Caixa"
        Me.BarButtonItem36.Id = 57
        Me.BarButtonItem36.Name = "BarButtonItem36"
        '
        'BarSubItem11
        '
        Me.BarSubItem11.Caption = "Opção Faturamento"
        Me.BarSubItem11.Id = 58
        Me.BarSubItem11.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem37), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem38)})
        Me.BarSubItem11.Name = "BarSubItem11"
        '
        'BarButtonItem37
        '
        Me.BarButtonItem37.Caption = "Faturamento Conciliado"
        Me.BarButtonItem37.Id = 59
        Me.BarButtonItem37.Name = "BarButtonItem37"
        '
        'BarButtonItem38
        '
        Me.BarButtonItem38.Caption = "Faturamento Sistema(não conciliado)"
        Me.BarButtonItem38.Id = 60
        Me.BarButtonItem38.Name = "BarButtonItem38"
        '
        'BarSubItem12
        '
        Me.BarSubItem12.Caption = "Financeiro"
        Me.BarSubItem12.Glyph = CType(resources.GetObject("BarSubItem12.Glyph"), System.Drawing.Image)
        Me.BarSubItem12.Id = 64
        Me.BarSubItem12.LargeGlyph = CType(resources.GetObject("BarSubItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.None, False, Me.BarButtonItem3, False), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem40), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem51), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem55), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem56), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem57)})
        Me.BarSubItem12.Name = "BarSubItem12"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Conciliação de Caixa"
        Me.BarButtonItem3.Id = 65
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem40
        '
        Me.BarButtonItem40.Caption = "Contas (Crédito x Débito)"
        Me.BarButtonItem40.Id = 66
        Me.BarButtonItem40.Name = "BarButtonItem40"
        '
        'BarButtonItem51
        '
        Me.BarButtonItem51.Caption = "Taxas(Cartão/Ticket/Boleto)"
        Me.BarButtonItem51.Id = 77
        Me.BarButtonItem51.Name = "BarButtonItem51"
        '
        'BarButtonItem55
        '
        Me.BarButtonItem55.Caption = "Transferência Bancária"
        Me.BarButtonItem55.Id = 82
        Me.BarButtonItem55.Name = "BarButtonItem55"
        '
        'BarButtonItem56
        '
        Me.BarButtonItem56.Caption = "Acerto Bancário"
        Me.BarButtonItem56.Id = 83
        Me.BarButtonItem56.Name = "BarButtonItem56"
        '
        'BarButtonItem57
        '
        Me.BarButtonItem57.Caption = "Descompensação de Contas"
        Me.BarButtonItem57.Id = 84
        Me.BarButtonItem57.Name = "BarButtonItem57"
        '
        'btnControleLicenca
        '
        Me.btnControleLicenca.Caption = "Controle de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Licença Gw"
        Me.btnControleLicenca.Glyph = CType(resources.GetObject("btnControleLicenca.Glyph"), System.Drawing.Image)
        Me.btnControleLicenca.Id = 70
        Me.btnControleLicenca.LargeGlyph = CType(resources.GetObject("btnControleLicenca.LargeGlyph"), System.Drawing.Image)
        Me.btnControleLicenca.Name = "btnControleLicenca"
        ToolTipTitleItem1.Text = "Mala Direta"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Imprima Etiquetas, Envelopes de seus clientes com opção de Email Marketing e Env" & _
    "io de Sms." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Obs ( Email Marketing e Sms sujeito a pacote de serviço )"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnControleLicenca.SuperTip = SuperToolTip1
        '
        'BarButtonItem45
        '
        Me.BarButtonItem45.Caption = "Clientes"
        Me.BarButtonItem45.Id = 71
        Me.BarButtonItem45.Name = "BarButtonItem45"
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Caption = "Transferência Bancária"
        Me.BarStaticItem4.Id = 81
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSubItem13
        '
        Me.BarSubItem13.Caption = "Produtos"
        Me.BarSubItem13.Glyph = CType(resources.GetObject("BarSubItem13.Glyph"), System.Drawing.Image)
        Me.BarSubItem13.Id = 89
        Me.BarSubItem13.LargeGlyph = Global.MisaLix.My.Resources.Resources.cookie
        Me.BarSubItem13.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCadastroSetorImpressao, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnCadastroUnidadeVenda, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroGrupoSubGrupo), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroObservacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExportacaoCadastro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExportacaoEcommerce)})
        Me.BarSubItem13.Name = "BarSubItem13"
        '
        'btnCadastroSetorImpressao
        '
        Me.btnCadastroSetorImpressao.Caption = "Setores de Impressão"
        Me.btnCadastroSetorImpressao.Glyph = CType(resources.GetObject("btnCadastroSetorImpressao.Glyph"), System.Drawing.Image)
        Me.btnCadastroSetorImpressao.Id = 91
        Me.btnCadastroSetorImpressao.LargeGlyph = CType(resources.GetObject("btnCadastroSetorImpressao.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroSetorImpressao.Name = "btnCadastroSetorImpressao"
        '
        'btnCadastroUnidadeVenda
        '
        Me.btnCadastroUnidadeVenda.Caption = "Unidades Venda/Compra"
        Me.btnCadastroUnidadeVenda.Glyph = CType(resources.GetObject("btnCadastroUnidadeVenda.Glyph"), System.Drawing.Image)
        Me.btnCadastroUnidadeVenda.Id = 93
        Me.btnCadastroUnidadeVenda.LargeGlyph = CType(resources.GetObject("btnCadastroUnidadeVenda.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroUnidadeVenda.Name = "btnCadastroUnidadeVenda"
        '
        'btnCadastroGrupoSubGrupo
        '
        Me.btnCadastroGrupoSubGrupo.Caption = "Grupo e SubGrupo"
        Me.btnCadastroGrupoSubGrupo.Glyph = CType(resources.GetObject("btnCadastroGrupoSubGrupo.Glyph"), System.Drawing.Image)
        Me.btnCadastroGrupoSubGrupo.Id = 102
        Me.btnCadastroGrupoSubGrupo.LargeGlyph = CType(resources.GetObject("btnCadastroGrupoSubGrupo.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroGrupoSubGrupo.LargeGlyphDisabled = CType(resources.GetObject("btnCadastroGrupoSubGrupo.LargeGlyphDisabled"), System.Drawing.Image)
        Me.btnCadastroGrupoSubGrupo.Name = "btnCadastroGrupoSubGrupo"
        '
        'btnCadastroObservacao
        '
        Me.btnCadastroObservacao.Caption = "Observação"
        Me.btnCadastroObservacao.Glyph = CType(resources.GetObject("btnCadastroObservacao.Glyph"), System.Drawing.Image)
        Me.btnCadastroObservacao.Id = 112
        Me.btnCadastroObservacao.Name = "btnCadastroObservacao"
        '
        'btnMenuCadastroProduto
        '
        Me.btnMenuCadastroProduto.Caption = "Produtos"
        Me.btnMenuCadastroProduto.Glyph = CType(resources.GetObject("btnMenuCadastroProduto.Glyph"), System.Drawing.Image)
        Me.btnMenuCadastroProduto.Id = 109
        Me.btnMenuCadastroProduto.LargeGlyph = CType(resources.GetObject("btnMenuCadastroProduto.LargeGlyph"), System.Drawing.Image)
        Me.btnMenuCadastroProduto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroProdutoVenda), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroEtiqueta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroFichaTecnica), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTabelaPreco), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroMarkup), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroSetorEstoque)})
        Me.btnMenuCadastroProduto.Name = "btnMenuCadastroProduto"
        '
        'btnCadastroProdutoVenda
        '
        Me.btnCadastroProdutoVenda.Caption = "Venda / Estoque"
        Me.btnCadastroProdutoVenda.Glyph = CType(resources.GetObject("btnCadastroProdutoVenda.Glyph"), System.Drawing.Image)
        Me.btnCadastroProdutoVenda.Id = 110
        Me.btnCadastroProdutoVenda.LargeGlyph = CType(resources.GetObject("btnCadastroProdutoVenda.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroProdutoVenda.Name = "btnCadastroProdutoVenda"
        '
        'btnCadastroEtiqueta
        '
        Me.btnCadastroEtiqueta.Caption = "Etiqueta Código de Barra"
        Me.btnCadastroEtiqueta.Glyph = CType(resources.GetObject("btnCadastroEtiqueta.Glyph"), System.Drawing.Image)
        Me.btnCadastroEtiqueta.Id = 111
        Me.btnCadastroEtiqueta.LargeGlyph = CType(resources.GetObject("btnCadastroEtiqueta.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroEtiqueta.Name = "btnCadastroEtiqueta"
        '
        'btnCadastroFichaTecnica
        '
        Me.btnCadastroFichaTecnica.Caption = "Ficha Técnica"
        Me.btnCadastroFichaTecnica.Glyph = CType(resources.GetObject("btnCadastroFichaTecnica.Glyph"), System.Drawing.Image)
        Me.btnCadastroFichaTecnica.Id = 124
        Me.btnCadastroFichaTecnica.LargeGlyph = CType(resources.GetObject("btnCadastroFichaTecnica.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroFichaTecnica.LargeGlyphDisabled = CType(resources.GetObject("btnCadastroFichaTecnica.LargeGlyphDisabled"), System.Drawing.Image)
        Me.btnCadastroFichaTecnica.Name = "btnCadastroFichaTecnica"
        '
        'btnTabelaPreco
        '
        Me.btnTabelaPreco.Caption = "Tabela de Preço"
        Me.btnTabelaPreco.Glyph = CType(resources.GetObject("btnTabelaPreco.Glyph"), System.Drawing.Image)
        Me.btnTabelaPreco.Id = 150
        Me.btnTabelaPreco.LargeGlyph = CType(resources.GetObject("btnTabelaPreco.LargeGlyph"), System.Drawing.Image)
        Me.btnTabelaPreco.Name = "btnTabelaPreco"
        '
        'btnCadastroMarkup
        '
        Me.btnCadastroMarkup.Caption = "Markup"
        Me.btnCadastroMarkup.Glyph = CType(resources.GetObject("btnCadastroMarkup.Glyph"), System.Drawing.Image)
        Me.btnCadastroMarkup.Id = 207
        Me.btnCadastroMarkup.LargeGlyph = CType(resources.GetObject("btnCadastroMarkup.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroMarkup.Name = "btnCadastroMarkup"
        '
        'btnCadastroSetorEstoque
        '
        Me.btnCadastroSetorEstoque.Caption = "Setor Estoque"
        Me.btnCadastroSetorEstoque.Glyph = CType(resources.GetObject("btnCadastroSetorEstoque.Glyph"), System.Drawing.Image)
        Me.btnCadastroSetorEstoque.Id = 121
        Me.btnCadastroSetorEstoque.LargeGlyph = CType(resources.GetObject("btnCadastroSetorEstoque.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroSetorEstoque.Name = "btnCadastroSetorEstoque"
        '
        'btnExportacaoCadastro
        '
        Me.btnExportacaoCadastro.Caption = "Exportação"
        Me.btnExportacaoCadastro.Glyph = CType(resources.GetObject("btnExportacaoCadastro.Glyph"), System.Drawing.Image)
        Me.btnExportacaoCadastro.Id = 199
        Me.btnExportacaoCadastro.LargeGlyph = CType(resources.GetObject("btnExportacaoCadastro.LargeGlyph"), System.Drawing.Image)
        Me.btnExportacaoCadastro.Name = "btnExportacaoCadastro"
        '
        'btnExportacaoEcommerce
        '
        Me.btnExportacaoEcommerce.Caption = "Exportação Ecommerce"
        Me.btnExportacaoEcommerce.Glyph = CType(resources.GetObject("btnExportacaoEcommerce.Glyph"), System.Drawing.Image)
        Me.btnExportacaoEcommerce.Id = 226
        Me.btnExportacaoEcommerce.LargeGlyph = CType(resources.GetObject("btnExportacaoEcommerce.LargeGlyph"), System.Drawing.Image)
        Me.btnExportacaoEcommerce.Name = "btnExportacaoEcommerce"
        '
        'BarButtonItem62
        '
        Me.BarButtonItem62.Caption = "Entregadores"
        Me.BarButtonItem62.Glyph = CType(resources.GetObject("BarButtonItem62.Glyph"), System.Drawing.Image)
        Me.BarButtonItem62.Id = 90
        Me.BarButtonItem62.LargeGlyph = CType(resources.GetObject("BarButtonItem62.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem62.Name = "BarButtonItem62"
        '
        'BarSubItem14
        '
        Me.BarSubItem14.Caption = "Financeiro"
        Me.BarSubItem14.Glyph = CType(resources.GetObject("BarSubItem14.Glyph"), System.Drawing.Image)
        Me.BarSubItem14.Id = 95
        Me.BarSubItem14.LargeGlyph = CType(resources.GetObject("BarSubItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem14.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem72), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCarteiraBancaria), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem74), New DevExpress.XtraBars.LinkPersistInfo(Me.btnBarItemFeriados), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDreConfig), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuOrcamentoCadastro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroFinanceiroDepartamento)})
        Me.BarSubItem14.Name = "BarSubItem14"
        '
        'BarSubItem15
        '
        Me.BarSubItem15.Caption = "Plano de Conta"
        Me.BarSubItem15.Glyph = CType(resources.GetObject("BarSubItem15.Glyph"), System.Drawing.Image)
        Me.BarSubItem15.Id = 97
        Me.BarSubItem15.LargeGlyph = CType(resources.GetObject("BarSubItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem15.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem67), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem68)})
        Me.BarSubItem15.Name = "BarSubItem15"
        '
        'BarButtonItem67
        '
        Me.BarButtonItem67.Caption = "Receitas"
        Me.BarButtonItem67.Glyph = CType(resources.GetObject("BarButtonItem67.Glyph"), System.Drawing.Image)
        Me.BarButtonItem67.Id = 98
        Me.BarButtonItem67.LargeGlyph = CType(resources.GetObject("BarButtonItem67.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem67.Name = "BarButtonItem67"
        '
        'BarButtonItem68
        '
        Me.BarButtonItem68.Caption = "Despesas"
        Me.BarButtonItem68.Glyph = CType(resources.GetObject("BarButtonItem68.Glyph"), System.Drawing.Image)
        Me.BarButtonItem68.Id = 99
        Me.BarButtonItem68.LargeGlyph = CType(resources.GetObject("BarButtonItem68.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem68.Name = "BarButtonItem68"
        '
        'BarButtonItem72
        '
        Me.BarButtonItem72.Caption = "Conta Bancária"
        Me.BarButtonItem72.Glyph = CType(resources.GetObject("BarButtonItem72.Glyph"), System.Drawing.Image)
        Me.BarButtonItem72.Id = 103
        Me.BarButtonItem72.LargeGlyph = CType(resources.GetObject("BarButtonItem72.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem72.Name = "BarButtonItem72"
        '
        'btnCarteiraBancaria
        '
        Me.btnCarteiraBancaria.Caption = "Carteira Bancária"
        Me.btnCarteiraBancaria.Glyph = CType(resources.GetObject("btnCarteiraBancaria.Glyph"), System.Drawing.Image)
        Me.btnCarteiraBancaria.Id = 225
        Me.btnCarteiraBancaria.LargeGlyph = CType(resources.GetObject("btnCarteiraBancaria.LargeGlyph"), System.Drawing.Image)
        Me.btnCarteiraBancaria.Name = "btnCarteiraBancaria"
        '
        'BarButtonItem74
        '
        Me.BarButtonItem74.Caption = "Forma de Recebimento / Pagamento"
        Me.BarButtonItem74.Glyph = Global.MisaLix.My.Resources.Resources.currency_16x16
        Me.BarButtonItem74.Id = 107
        Me.BarButtonItem74.LargeGlyph = Global.MisaLix.My.Resources.Resources.currency_32x32
        Me.BarButtonItem74.Name = "BarButtonItem74"
        '
        'btnBarItemFeriados
        '
        Me.btnBarItemFeriados.Caption = "Feriados"
        Me.btnBarItemFeriados.Glyph = CType(resources.GetObject("btnBarItemFeriados.Glyph"), System.Drawing.Image)
        Me.btnBarItemFeriados.Id = 191
        Me.btnBarItemFeriados.LargeGlyph = CType(resources.GetObject("btnBarItemFeriados.LargeGlyph"), System.Drawing.Image)
        Me.btnBarItemFeriados.Name = "btnBarItemFeriados"
        '
        'btnDreConfig
        '
        Me.btnDreConfig.Caption = "Configuração Dre"
        Me.btnDreConfig.Glyph = CType(resources.GetObject("btnDreConfig.Glyph"), System.Drawing.Image)
        Me.btnDreConfig.Id = 198
        Me.btnDreConfig.LargeGlyph = CType(resources.GetObject("btnDreConfig.LargeGlyph"), System.Drawing.Image)
        Me.btnDreConfig.Name = "btnDreConfig"
        '
        'btnMenuOrcamentoCadastro
        '
        Me.btnMenuOrcamentoCadastro.Caption = "Orçamento"
        Me.btnMenuOrcamentoCadastro.Glyph = CType(resources.GetObject("btnMenuOrcamentoCadastro.Glyph"), System.Drawing.Image)
        Me.btnMenuOrcamentoCadastro.Id = 219
        Me.btnMenuOrcamentoCadastro.LargeGlyph = CType(resources.GetObject("btnMenuOrcamentoCadastro.LargeGlyph"), System.Drawing.Image)
        Me.btnMenuOrcamentoCadastro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadastroComissaoOrcamento)})
        Me.btnMenuOrcamentoCadastro.Name = "btnMenuOrcamentoCadastro"
        '
        'btnCadastroComissaoOrcamento
        '
        Me.btnCadastroComissaoOrcamento.Caption = "Comissão / Desconto"
        Me.btnCadastroComissaoOrcamento.Glyph = CType(resources.GetObject("btnCadastroComissaoOrcamento.Glyph"), System.Drawing.Image)
        Me.btnCadastroComissaoOrcamento.Id = 220
        Me.btnCadastroComissaoOrcamento.LargeGlyph = CType(resources.GetObject("btnCadastroComissaoOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroComissaoOrcamento.Name = "btnCadastroComissaoOrcamento"
        '
        'btnCadastroFinanceiroDepartamento
        '
        Me.btnCadastroFinanceiroDepartamento.Caption = "Departamento Financeiro"
        Me.btnCadastroFinanceiroDepartamento.Glyph = CType(resources.GetObject("btnCadastroFinanceiroDepartamento.Glyph"), System.Drawing.Image)
        Me.btnCadastroFinanceiroDepartamento.Id = 230
        Me.btnCadastroFinanceiroDepartamento.LargeGlyph = CType(resources.GetObject("btnCadastroFinanceiroDepartamento.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroFinanceiroDepartamento.Name = "btnCadastroFinanceiroDepartamento"
        '
        'BarButtonItem66
        '
        Me.BarButtonItem66.Caption = "Plano de Conta"
        Me.BarButtonItem66.Id = 96
        Me.BarButtonItem66.Name = "BarButtonItem66"
        '
        'BarButtonItem69
        '
        Me.BarButtonItem69.Caption = "Categoria de Clientes"
        Me.BarButtonItem69.Glyph = CType(resources.GetObject("BarButtonItem69.Glyph"), System.Drawing.Image)
        Me.BarButtonItem69.Id = 100
        Me.BarButtonItem69.LargeGlyph = CType(resources.GetObject("BarButtonItem69.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem69.Name = "BarButtonItem69"
        '
        'BarButtonItem70
        '
        Me.BarButtonItem70.Caption = "Operadores"
        Me.BarButtonItem70.Glyph = CType(resources.GetObject("BarButtonItem70.Glyph"), System.Drawing.Image)
        Me.BarButtonItem70.GlyphDisabled = Global.MisaLix.My.Resources.Resources.suport_M_online
        Me.BarButtonItem70.Id = 101
        Me.BarButtonItem70.LargeGlyph = CType(resources.GetObject("BarButtonItem70.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem70.Name = "BarButtonItem70"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "tes"
        Me.BarEditItem1.Edit = Me.RepositoryItemMemoExEdit1
        Me.BarEditItem1.Id = 104
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemMemoExEdit1
        '
        Me.RepositoryItemMemoExEdit1.AutoHeight = False
        Me.RepositoryItemMemoExEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit1.Name = "RepositoryItemMemoExEdit1"
        '
        'BarSubItem16
        '
        Me.BarSubItem16.Caption = "Banco"
        Me.BarSubItem16.Glyph = CType(resources.GetObject("BarSubItem16.Glyph"), System.Drawing.Image)
        Me.BarSubItem16.Id = 105
        Me.BarSubItem16.LargeGlyph = CType(resources.GetObject("BarSubItem16.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem16.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem73)})
        Me.BarSubItem16.Name = "BarSubItem16"
        '
        'BarButtonItem73
        '
        Me.BarButtonItem73.Caption = "Carteira"
        Me.BarButtonItem73.Glyph = CType(resources.GetObject("BarButtonItem73.Glyph"), System.Drawing.Image)
        Me.BarButtonItem73.Id = 106
        Me.BarButtonItem73.LargeGlyph = CType(resources.GetObject("BarButtonItem73.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem73.Name = "BarButtonItem73"
        '
        'BarButtonItem75
        '
        Me.BarButtonItem75.Caption = "Modelos de Etiquetas"
        Me.BarButtonItem75.Glyph = CType(resources.GetObject("BarButtonItem75.Glyph"), System.Drawing.Image)
        Me.BarButtonItem75.Id = 108
        Me.BarButtonItem75.LargeGlyph = CType(resources.GetObject("BarButtonItem75.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem75.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem75.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem75.Name = "BarButtonItem75"
        '
        'BarButtonItem79
        '
        Me.BarButtonItem79.Caption = "Fornecedores"
        Me.BarButtonItem79.Glyph = CType(resources.GetObject("BarButtonItem79.Glyph"), System.Drawing.Image)
        Me.BarButtonItem79.Id = 113
        Me.BarButtonItem79.LargeGlyph = CType(resources.GetObject("BarButtonItem79.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem79.Name = "BarButtonItem79"
        '
        'BarButtonItem80
        '
        Me.BarButtonItem80.Caption = "Setores Contatos"
        Me.BarButtonItem80.Glyph = CType(resources.GetObject("BarButtonItem80.Glyph"), System.Drawing.Image)
        Me.BarButtonItem80.Id = 114
        Me.BarButtonItem80.LargeGlyph = CType(resources.GetObject("BarButtonItem80.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem80.Name = "BarButtonItem80"
        '
        'BarButtonItem81
        '
        Me.BarButtonItem81.Caption = "Tipo Contato"
        Me.BarButtonItem81.Glyph = CType(resources.GetObject("BarButtonItem81.Glyph"), System.Drawing.Image)
        Me.BarButtonItem81.Id = 115
        Me.BarButtonItem81.LargeGlyph = CType(resources.GetObject("BarButtonItem81.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem81.Name = "BarButtonItem81"
        '
        'BarButtonItem82
        '
        Me.BarButtonItem82.Caption = "Ramo Atividade"
        Me.BarButtonItem82.Glyph = CType(resources.GetObject("BarButtonItem82.Glyph"), System.Drawing.Image)
        Me.BarButtonItem82.Id = 116
        Me.BarButtonItem82.LargeGlyph = CType(resources.GetObject("BarButtonItem82.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem82.Name = "BarButtonItem82"
        '
        'BarSubItem18
        '
        Me.BarSubItem18.Caption = "SubCadastros"
        Me.BarSubItem18.Glyph = CType(resources.GetObject("BarSubItem18.Glyph"), System.Drawing.Image)
        Me.BarSubItem18.Id = 117
        Me.BarSubItem18.LargeGlyph = CType(resources.GetObject("BarSubItem18.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem18.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem69), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem80), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem81), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem82)})
        Me.BarSubItem18.Name = "BarSubItem18"
        '
        'BarButtonItem83
        '
        Me.BarButtonItem83.Caption = "Clientes"
        Me.BarButtonItem83.Glyph = CType(resources.GetObject("BarButtonItem83.Glyph"), System.Drawing.Image)
        Me.BarButtonItem83.Id = 118
        Me.BarButtonItem83.LargeGlyph = CType(resources.GetObject("BarButtonItem83.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem83.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem83.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem83.Name = "BarButtonItem83"
        '
        'BarButtonItem84
        '
        Me.BarButtonItem84.Caption = "Desconto"
        Me.BarButtonItem84.Glyph = CType(resources.GetObject("BarButtonItem84.Glyph"), System.Drawing.Image)
        Me.BarButtonItem84.Id = 119
        Me.BarButtonItem84.LargeGlyph = CType(resources.GetObject("BarButtonItem84.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem84.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem84.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem84.Name = "BarButtonItem84"
        '
        'BarSubItem19
        '
        Me.BarSubItem19.Caption = "Arquivo Digital"
        Me.BarSubItem19.Glyph = CType(resources.GetObject("BarSubItem19.Glyph"), System.Drawing.Image)
        Me.BarSubItem19.Id = 120
        Me.BarSubItem19.LargeGlyph = Global.MisaLix.My.Resources.Resources.arquivoAzul32x32
        Me.BarSubItem19.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem99), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem100)})
        Me.BarSubItem19.Name = "BarSubItem19"
        '
        'BarButtonItem99
        '
        Me.BarButtonItem99.Caption = "Cadastro de Arquivos Digital"
        Me.BarButtonItem99.Glyph = CType(resources.GetObject("BarButtonItem99.Glyph"), System.Drawing.Image)
        Me.BarButtonItem99.Id = 222
        Me.BarButtonItem99.LargeGlyph = CType(resources.GetObject("BarButtonItem99.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem99.Name = "BarButtonItem99"
        '
        'BarButtonItem100
        '
        Me.BarButtonItem100.Caption = "Gestor de Arquivos Digital"
        Me.BarButtonItem100.Glyph = CType(resources.GetObject("BarButtonItem100.Glyph"), System.Drawing.Image)
        Me.BarButtonItem100.Id = 223
        Me.BarButtonItem100.LargeGlyph = CType(resources.GetObject("BarButtonItem100.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem100.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem100.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem100.Name = "BarButtonItem100"
        '
        'BarButtonItem86
        '
        Me.BarButtonItem86.Caption = "Invéntario"
        Me.BarButtonItem86.Glyph = CType(resources.GetObject("BarButtonItem86.Glyph"), System.Drawing.Image)
        Me.BarButtonItem86.Id = 123
        Me.BarButtonItem86.LargeGlyph = CType(resources.GetObject("BarButtonItem86.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem86.Name = "BarButtonItem86"
        '
        'BarButtonItem88
        '
        Me.BarButtonItem88.Caption = "Requisição de Mercadoria"
        Me.BarButtonItem88.Glyph = CType(resources.GetObject("BarButtonItem88.Glyph"), System.Drawing.Image)
        Me.BarButtonItem88.Id = 125
        Me.BarButtonItem88.LargeGlyph = CType(resources.GetObject("BarButtonItem88.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem88.Name = "BarButtonItem88"
        '
        'BarButtonItem89
        '
        Me.BarButtonItem89.Caption = "Produção"
        Me.BarButtonItem89.Glyph = CType(resources.GetObject("BarButtonItem89.Glyph"), System.Drawing.Image)
        Me.BarButtonItem89.GlyphDisabled = CType(resources.GetObject("BarButtonItem89.GlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem89.Id = 126
        Me.BarButtonItem89.LargeGlyph = CType(resources.GetObject("BarButtonItem89.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem89.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem89.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem89.Name = "BarButtonItem89"
        '
        'BarButtonItem90
        '
        Me.BarButtonItem90.Caption = "Transferência de Estoque"
        Me.BarButtonItem90.Glyph = CType(resources.GetObject("BarButtonItem90.Glyph"), System.Drawing.Image)
        Me.BarButtonItem90.Id = 127
        Me.BarButtonItem90.LargeGlyph = CType(resources.GetObject("BarButtonItem90.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem90.Name = "BarButtonItem90"
        '
        'BarButtonItem91
        '
        Me.BarButtonItem91.Caption = "Solicitação de Mercadoria"
        Me.BarButtonItem91.Glyph = CType(resources.GetObject("BarButtonItem91.Glyph"), System.Drawing.Image)
        Me.BarButtonItem91.Id = 128
        Me.BarButtonItem91.LargeGlyph = CType(resources.GetObject("BarButtonItem91.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem91.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem91.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem91.Name = "BarButtonItem91"
        '
        'BarButtonItem92
        '
        Me.BarButtonItem92.Caption = "Ficha Kardex"
        Me.BarButtonItem92.Glyph = CType(resources.GetObject("BarButtonItem92.Glyph"), System.Drawing.Image)
        Me.BarButtonItem92.Id = 129
        Me.BarButtonItem92.LargeGlyph = CType(resources.GetObject("BarButtonItem92.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem92.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem92.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem92.Name = "BarButtonItem92"
        '
        'BarSubItem22
        '
        Me.BarSubItem22.Caption = "Compras"
        Me.BarSubItem22.Glyph = CType(resources.GetObject("BarSubItem22.Glyph"), System.Drawing.Image)
        Me.BarSubItem22.Id = 134
        Me.BarSubItem22.LargeGlyph = CType(resources.GetObject("BarSubItem22.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem22.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem93), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem94), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem97)})
        Me.BarSubItem22.Name = "BarSubItem22"
        '
        'BarButtonItem93
        '
        Me.BarButtonItem93.Caption = "Solicitação de Compra"
        Me.BarButtonItem93.Glyph = CType(resources.GetObject("BarButtonItem93.Glyph"), System.Drawing.Image)
        Me.BarButtonItem93.Id = 135
        Me.BarButtonItem93.LargeGlyph = CType(resources.GetObject("BarButtonItem93.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem93.LargeGlyphDisabled = CType(resources.GetObject("BarButtonItem93.LargeGlyphDisabled"), System.Drawing.Image)
        Me.BarButtonItem93.Name = "BarButtonItem93"
        '
        'BarButtonItem94
        '
        Me.BarButtonItem94.Caption = "Cotação de Compras"
        Me.BarButtonItem94.Glyph = CType(resources.GetObject("BarButtonItem94.Glyph"), System.Drawing.Image)
        Me.BarButtonItem94.Id = 136
        Me.BarButtonItem94.LargeGlyph = CType(resources.GetObject("BarButtonItem94.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem94.Name = "BarButtonItem94"
        '
        'BarButtonItem97
        '
        Me.BarButtonItem97.Caption = "Calendário de Entrega"
        Me.BarButtonItem97.Glyph = CType(resources.GetObject("BarButtonItem97.Glyph"), System.Drawing.Image)
        Me.BarButtonItem97.Id = 141
        Me.BarButtonItem97.LargeGlyph = CType(resources.GetObject("BarButtonItem97.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem97.Name = "BarButtonItem97"
        '
        'BarSubItem23
        '
        Me.BarSubItem23.Caption = "Bilheteiro"
        Me.BarSubItem23.Glyph = CType(resources.GetObject("BarSubItem23.Glyph"), System.Drawing.Image)
        Me.BarSubItem23.Id = 138
        Me.BarSubItem23.LargeGlyph = CType(resources.GetObject("BarSubItem23.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem23.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem95)})
        Me.BarSubItem23.Name = "BarSubItem23"
        '
        'BarButtonItem95
        '
        Me.BarButtonItem95.Caption = "Cadastro de Show"
        Me.BarButtonItem95.Glyph = CType(resources.GetObject("BarButtonItem95.Glyph"), System.Drawing.Image)
        Me.BarButtonItem95.Id = 139
        Me.BarButtonItem95.LargeGlyph = CType(resources.GetObject("BarButtonItem95.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem95.Name = "BarButtonItem95"
        '
        'btnGerarOrcamento
        '
        Me.btnGerarOrcamento.Caption = "Gerar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnGerarOrcamento.Glyph = CType(resources.GetObject("btnGerarOrcamento.Glyph"), System.Drawing.Image)
        Me.btnGerarOrcamento.Id = 140
        Me.btnGerarOrcamento.LargeGlyph = CType(resources.GetObject("btnGerarOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarOrcamento.Name = "btnGerarOrcamento"
        '
        'cboLojas
        '
        Me.cboLojas.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.cboLojas.Caption = "Empresa "
        Me.cboLojas.Edit = Me.repositoryILUpEditLojas
        Me.cboLojas.Glyph = CType(resources.GetObject("cboLojas.Glyph"), System.Drawing.Image)
        Me.cboLojas.Id = 148
        Me.cboLojas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLojas.ItemAppearance.Hovered.Options.UseFont = True
        Me.cboLojas.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLojas.ItemAppearance.Normal.Options.UseFont = True
        Me.cboLojas.ItemAppearance.Pressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLojas.ItemAppearance.Pressed.Options.UseFont = True
        Me.cboLojas.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLojas.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.cboLojas.LargeGlyph = CType(resources.GetObject("cboLojas.LargeGlyph"), System.Drawing.Image)
        Me.cboLojas.Name = "cboLojas"
        Me.cboLojas.Width = 250
        '
        'repositoryILUpEditLojas
        '
        Me.repositoryILUpEditLojas.AutoHeight = False
        Me.repositoryILUpEditLojas.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryILUpEditLojas.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.repositoryILUpEditLojas.Name = "repositoryILUpEditLojas"
        Me.repositoryILUpEditLojas.NullText = "teste"
        '
        'btnLogOff
        '
        Me.btnLogOff.Caption = "LogOff"
        Me.btnLogOff.Glyph = CType(resources.GetObject("btnLogOff.Glyph"), System.Drawing.Image)
        Me.btnLogOff.Id = 149
        Me.btnLogOff.LargeGlyph = CType(resources.GetObject("btnLogOff.LargeGlyph"), System.Drawing.Image)
        Me.btnLogOff.Name = "btnLogOff"
        '
        'BarSubItem24
        '
        Me.BarSubItem24.Caption = "Operadores"
        Me.BarSubItem24.Glyph = CType(resources.GetObject("BarSubItem24.Glyph"), System.Drawing.Image)
        Me.BarSubItem24.Id = 153
        Me.BarSubItem24.LargeGlyph = CType(resources.GetObject("BarSubItem24.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem24.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnPerfil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOperadores)})
        Me.BarSubItem24.Name = "BarSubItem24"
        '
        'btnPerfil
        '
        Me.btnPerfil.Caption = "Perfil"
        Me.btnPerfil.Glyph = CType(resources.GetObject("btnPerfil.Glyph"), System.Drawing.Image)
        Me.btnPerfil.Id = 154
        Me.btnPerfil.LargeGlyph = CType(resources.GetObject("btnPerfil.LargeGlyph"), System.Drawing.Image)
        Me.btnPerfil.Name = "btnPerfil"
        '
        'btnOperadores
        '
        Me.btnOperadores.Caption = "Operadores"
        Me.btnOperadores.Glyph = CType(resources.GetObject("btnOperadores.Glyph"), System.Drawing.Image)
        Me.btnOperadores.Id = 155
        Me.btnOperadores.LargeGlyph = CType(resources.GetObject("btnOperadores.LargeGlyph"), System.Drawing.Image)
        Me.btnOperadores.Name = "btnOperadores"
        '
        'BarSubItem25
        '
        Me.BarSubItem25.Caption = "Fornecedores"
        Me.BarSubItem25.Id = 156
        Me.BarSubItem25.LargeGlyph = Global.MisaLix.My.Resources.Resources.organize
        Me.BarSubItem25.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFornecedor)})
        Me.BarSubItem25.Name = "BarSubItem25"
        '
        'btnFornecedor
        '
        Me.btnFornecedor.Caption = "Fornecedor"
        Me.btnFornecedor.Glyph = Global.MisaLix.My.Resources.Resources.organize1
        Me.btnFornecedor.Id = 157
        Me.btnFornecedor.Name = "btnFornecedor"
        '
        'BarSubItem26
        '
        Me.BarSubItem26.Caption = "Transportadora"
        Me.BarSubItem26.Id = 158
        Me.BarSubItem26.LargeGlyph = Global.MisaLix.My.Resources.Resources.caminhao48x48
        Me.BarSubItem26.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEntregadores), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTransportadora)})
        Me.BarSubItem26.Name = "BarSubItem26"
        '
        'btnEntregadores
        '
        Me.btnEntregadores.Caption = "Entregadores"
        Me.btnEntregadores.Glyph = CType(resources.GetObject("btnEntregadores.Glyph"), System.Drawing.Image)
        Me.btnEntregadores.Id = 159
        Me.btnEntregadores.LargeGlyph = CType(resources.GetObject("btnEntregadores.LargeGlyph"), System.Drawing.Image)
        Me.btnEntregadores.Name = "btnEntregadores"
        '
        'btnTransportadora
        '
        Me.btnTransportadora.Caption = "Transportadora"
        Me.btnTransportadora.Glyph = CType(resources.GetObject("btnTransportadora.Glyph"), System.Drawing.Image)
        Me.btnTransportadora.Id = 227
        Me.btnTransportadora.LargeGlyph = CType(resources.GetObject("btnTransportadora.LargeGlyph"), System.Drawing.Image)
        Me.btnTransportadora.Name = "btnTransportadora"
        '
        'BarSubItem27
        '
        Me.BarSubItem27.Caption = "Mala Direta"
        Me.BarSubItem27.Glyph = CType(resources.GetObject("BarSubItem27.Glyph"), System.Drawing.Image)
        Me.BarSubItem27.Id = 160
        Me.BarSubItem27.LargeGlyph = CType(resources.GetObject("BarSubItem27.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem27.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMalaDireta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnMalaDiretaMenuNovo)})
        Me.BarSubItem27.Name = "BarSubItem27"
        '
        'btnMalaDireta
        '
        Me.btnMalaDireta.Caption = "Modelo e Etiqueta"
        Me.btnMalaDireta.Glyph = CType(resources.GetObject("btnMalaDireta.Glyph"), System.Drawing.Image)
        Me.btnMalaDireta.Id = 161
        Me.btnMalaDireta.LargeGlyph = CType(resources.GetObject("btnMalaDireta.LargeGlyph"), System.Drawing.Image)
        Me.btnMalaDireta.Name = "btnMalaDireta"
        '
        'btnMalaDiretaMenuNovo
        '
        Me.btnMalaDiretaMenuNovo.Caption = "Mala Direta"
        Me.btnMalaDiretaMenuNovo.Glyph = CType(resources.GetObject("btnMalaDiretaMenuNovo.Glyph"), System.Drawing.Image)
        Me.btnMalaDiretaMenuNovo.Id = 209
        Me.btnMalaDiretaMenuNovo.LargeGlyph = CType(resources.GetObject("btnMalaDiretaMenuNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnMalaDiretaMenuNovo.Name = "btnMalaDiretaMenuNovo"
        '
        'BarSubItem28
        '
        Me.BarSubItem28.Caption = "Clientes"
        Me.BarSubItem28.Glyph = CType(resources.GetObject("BarSubItem28.Glyph"), System.Drawing.Image)
        Me.BarSubItem28.Id = 163
        Me.BarSubItem28.LargeGlyph = CType(resources.GetObject("BarSubItem28.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem28.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnMenuCadastroSubCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnClientes)})
        Me.BarSubItem28.Name = "BarSubItem28"
        '
        'btnMenuCadastroSubCliente
        '
        Me.btnMenuCadastroSubCliente.Caption = "SubCadastros"
        Me.btnMenuCadastroSubCliente.Glyph = CType(resources.GetObject("btnMenuCadastroSubCliente.Glyph"), System.Drawing.Image)
        Me.btnMenuCadastroSubCliente.Id = 164
        Me.btnMenuCadastroSubCliente.LargeGlyph = CType(resources.GetObject("btnMenuCadastroSubCliente.LargeGlyph"), System.Drawing.Image)
        Me.btnMenuCadastroSubCliente.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCategoriaCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSetoresContato), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTipoContato), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRamoAtividade)})
        Me.btnMenuCadastroSubCliente.Name = "btnMenuCadastroSubCliente"
        '
        'btnCategoriaCliente
        '
        Me.btnCategoriaCliente.Caption = "Categorias de Clientes"
        Me.btnCategoriaCliente.Glyph = CType(resources.GetObject("btnCategoriaCliente.Glyph"), System.Drawing.Image)
        Me.btnCategoriaCliente.Id = 165
        Me.btnCategoriaCliente.LargeGlyph = CType(resources.GetObject("btnCategoriaCliente.LargeGlyph"), System.Drawing.Image)
        Me.btnCategoriaCliente.Name = "btnCategoriaCliente"
        '
        'btnSetoresContato
        '
        Me.btnSetoresContato.Caption = "Setores de Contato"
        Me.btnSetoresContato.Glyph = CType(resources.GetObject("btnSetoresContato.Glyph"), System.Drawing.Image)
        Me.btnSetoresContato.Id = 166
        Me.btnSetoresContato.LargeGlyph = CType(resources.GetObject("btnSetoresContato.LargeGlyph"), System.Drawing.Image)
        Me.btnSetoresContato.Name = "btnSetoresContato"
        Me.btnSetoresContato.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnTipoContato
        '
        Me.btnTipoContato.Caption = "Cargo Empresa"
        Me.btnTipoContato.Glyph = CType(resources.GetObject("btnTipoContato.Glyph"), System.Drawing.Image)
        Me.btnTipoContato.Id = 167
        Me.btnTipoContato.LargeGlyph = CType(resources.GetObject("btnTipoContato.LargeGlyph"), System.Drawing.Image)
        Me.btnTipoContato.Name = "btnTipoContato"
        '
        'btnRamoAtividade
        '
        Me.btnRamoAtividade.Caption = "Ramo de Atividade"
        Me.btnRamoAtividade.Glyph = CType(resources.GetObject("btnRamoAtividade.Glyph"), System.Drawing.Image)
        Me.btnRamoAtividade.Id = 168
        Me.btnRamoAtividade.LargeGlyph = CType(resources.GetObject("btnRamoAtividade.LargeGlyph"), System.Drawing.Image)
        Me.btnRamoAtividade.Name = "btnRamoAtividade"
        '
        'btnClientes
        '
        Me.btnClientes.Caption = "Clientes"
        Me.btnClientes.Glyph = CType(resources.GetObject("btnClientes.Glyph"), System.Drawing.Image)
        Me.btnClientes.Id = 169
        Me.btnClientes.LargeGlyph = CType(resources.GetObject("btnClientes.LargeGlyph"), System.Drawing.Image)
        Me.btnClientes.Name = "btnClientes"
        '
        'BarSubItem30
        '
        Me.BarSubItem30.Caption = "Promoções"
        Me.BarSubItem30.Glyph = CType(resources.GetObject("BarSubItem30.Glyph"), System.Drawing.Image)
        Me.BarSubItem30.Id = 171
        Me.BarSubItem30.LargeGlyph = CType(resources.GetObject("BarSubItem30.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem30.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCadDescontos)})
        Me.BarSubItem30.Name = "BarSubItem30"
        '
        'btnCadDescontos
        '
        Me.btnCadDescontos.Caption = "Descontos"
        Me.btnCadDescontos.Glyph = CType(resources.GetObject("btnCadDescontos.Glyph"), System.Drawing.Image)
        Me.btnCadDescontos.Id = 172
        Me.btnCadDescontos.LargeGlyph = CType(resources.GetObject("btnCadDescontos.LargeGlyph"), System.Drawing.Image)
        Me.btnCadDescontos.Name = "btnCadDescontos"
        '
        'BarSubItem31
        '
        Me.BarSubItem31.Caption = "Fiscal"
        Me.BarSubItem31.Glyph = CType(resources.GetObject("BarSubItem31.Glyph"), System.Drawing.Image)
        Me.BarSubItem31.Id = 174
        Me.BarSubItem31.LargeGlyph = CType(resources.GetObject("BarSubItem31.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem31.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGrupoTributacao)})
        Me.BarSubItem31.Name = "BarSubItem31"
        '
        'btnGrupoTributacao
        '
        Me.btnGrupoTributacao.Caption = "Grupo de Tributação"
        Me.btnGrupoTributacao.Glyph = CType(resources.GetObject("btnGrupoTributacao.Glyph"), System.Drawing.Image)
        Me.btnGrupoTributacao.Id = 175
        Me.btnGrupoTributacao.LargeGlyph = CType(resources.GetObject("btnGrupoTributacao.LargeGlyph"), System.Drawing.Image)
        Me.btnGrupoTributacao.Name = "btnGrupoTributacao"
        '
        'BarSubItem32
        '
        Me.BarSubItem32.Caption = "Fiscal"
        Me.BarSubItem32.Glyph = CType(resources.GetObject("BarSubItem32.Glyph"), System.Drawing.Image)
        Me.BarSubItem32.Id = 176
        Me.BarSubItem32.LargeGlyph = CType(resources.GetObject("BarSubItem32.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem32.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem64)})
        Me.BarSubItem32.Name = "BarSubItem32"
        '
        'BarButtonItem64
        '
        Me.BarButtonItem64.Caption = "Grupo de Tributação"
        Me.BarButtonItem64.Glyph = CType(resources.GetObject("BarButtonItem64.Glyph"), System.Drawing.Image)
        Me.BarButtonItem64.Id = 177
        Me.BarButtonItem64.LargeGlyph = CType(resources.GetObject("BarButtonItem64.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem64.Name = "BarButtonItem64"
        '
        'BarSubItem33
        '
        Me.BarSubItem33.Caption = "Impostos"
        Me.BarSubItem33.Glyph = CType(resources.GetObject("BarSubItem33.Glyph"), System.Drawing.Image)
        Me.BarSubItem33.Id = 179
        Me.BarSubItem33.LargeGlyph = CType(resources.GetObject("BarSubItem33.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem33.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRegimeTributario), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem98), New DevExpress.XtraBars.LinkPersistInfo(Me.btncfop), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNcm), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNaturezaOperacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIssFederalMunicipal), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCodigoCest)})
        Me.BarSubItem33.Name = "BarSubItem33"
        '
        'btnRegimeTributario
        '
        Me.btnRegimeTributario.Caption = "Regime Tributário"
        Me.btnRegimeTributario.Glyph = CType(resources.GetObject("btnRegimeTributario.Glyph"), System.Drawing.Image)
        Me.btnRegimeTributario.Id = 186
        Me.btnRegimeTributario.LargeGlyph = CType(resources.GetObject("btnRegimeTributario.LargeGlyph"), System.Drawing.Image)
        Me.btnRegimeTributario.Name = "btnRegimeTributario"
        '
        'BarButtonItem98
        '
        Me.BarButtonItem98.Caption = "Grupo de Tributação"
        Me.BarButtonItem98.Glyph = CType(resources.GetObject("BarButtonItem98.Glyph"), System.Drawing.Image)
        Me.BarButtonItem98.Id = 180
        Me.BarButtonItem98.LargeGlyph = CType(resources.GetObject("BarButtonItem98.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem98.Name = "BarButtonItem98"
        '
        'btncfop
        '
        Me.btncfop.Caption = "Cfop"
        Me.btncfop.Glyph = CType(resources.GetObject("btncfop.Glyph"), System.Drawing.Image)
        Me.btncfop.Id = 181
        Me.btncfop.LargeGlyph = CType(resources.GetObject("btncfop.LargeGlyph"), System.Drawing.Image)
        Me.btncfop.Name = "btncfop"
        '
        'btnNcm
        '
        Me.btnNcm.Caption = "Ncm"
        Me.btnNcm.Glyph = CType(resources.GetObject("btnNcm.Glyph"), System.Drawing.Image)
        Me.btnNcm.Id = 182
        Me.btnNcm.LargeGlyph = CType(resources.GetObject("btnNcm.LargeGlyph"), System.Drawing.Image)
        Me.btnNcm.Name = "btnNcm"
        '
        'btnNaturezaOperacao
        '
        Me.btnNaturezaOperacao.Caption = "Natureza Operação"
        Me.btnNaturezaOperacao.Glyph = CType(resources.GetObject("btnNaturezaOperacao.Glyph"), System.Drawing.Image)
        Me.btnNaturezaOperacao.Id = 183
        Me.btnNaturezaOperacao.LargeGlyph = CType(resources.GetObject("btnNaturezaOperacao.LargeGlyph"), System.Drawing.Image)
        Me.btnNaturezaOperacao.Name = "btnNaturezaOperacao"
        '
        'btnIssFederalMunicipal
        '
        Me.btnIssFederalMunicipal.Caption = "Iss Federal / Municipal"
        Me.btnIssFederalMunicipal.Glyph = CType(resources.GetObject("btnIssFederalMunicipal.Glyph"), System.Drawing.Image)
        Me.btnIssFederalMunicipal.Id = 184
        Me.btnIssFederalMunicipal.LargeGlyph = CType(resources.GetObject("btnIssFederalMunicipal.LargeGlyph"), System.Drawing.Image)
        Me.btnIssFederalMunicipal.Name = "btnIssFederalMunicipal"
        '
        'btnCodigoCest
        '
        Me.btnCodigoCest.Caption = "Código Cest"
        Me.btnCodigoCest.Glyph = CType(resources.GetObject("btnCodigoCest.Glyph"), System.Drawing.Image)
        Me.btnCodigoCest.Id = 200
        Me.btnCodigoCest.LargeGlyph = CType(resources.GetObject("btnCodigoCest.LargeGlyph"), System.Drawing.Image)
        Me.btnCodigoCest.Name = "btnCodigoCest"
        '
        'btnIssMunicipal
        '
        Me.btnIssMunicipal.Caption = "Código Iss Municipal"
        Me.btnIssMunicipal.Glyph = CType(resources.GetObject("btnIssMunicipal.Glyph"), System.Drawing.Image)
        Me.btnIssMunicipal.Id = 185
        Me.btnIssMunicipal.LargeGlyph = CType(resources.GetObject("btnIssMunicipal.LargeGlyph"), System.Drawing.Image)
        Me.btnIssMunicipal.Name = "btnIssMunicipal"
        '
        'btnComprasSolicitacao
        '
        Me.btnComprasSolicitacao.Caption = "Solicitação " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Compras"
        Me.btnComprasSolicitacao.Glyph = CType(resources.GetObject("btnComprasSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnComprasSolicitacao.Id = 187
        Me.btnComprasSolicitacao.LargeGlyph = CType(resources.GetObject("btnComprasSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnComprasSolicitacao.Name = "btnComprasSolicitacao"
        '
        'btnComprasCotacao
        '
        Me.btnComprasCotacao.Caption = "Cotação " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Compras"
        Me.btnComprasCotacao.Glyph = CType(resources.GetObject("btnComprasCotacao.Glyph"), System.Drawing.Image)
        Me.btnComprasCotacao.Id = 188
        Me.btnComprasCotacao.LargeGlyph = CType(resources.GetObject("btnComprasCotacao.LargeGlyph"), System.Drawing.Image)
        Me.btnComprasCotacao.Name = "btnComprasCotacao"
        '
        'btnComprasCalendario
        '
        Me.btnComprasCalendario.Caption = "Calendário" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Entregas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnComprasCalendario.Glyph = CType(resources.GetObject("btnComprasCalendario.Glyph"), System.Drawing.Image)
        Me.btnComprasCalendario.Id = 189
        Me.btnComprasCalendario.LargeGlyph = CType(resources.GetObject("btnComprasCalendario.LargeGlyph"), System.Drawing.Image)
        Me.btnComprasCalendario.Name = "btnComprasCalendario"
        '
        'btnEntradaNotaFiscal
        '
        Me.btnEntradaNotaFiscal.Caption = "Entrada de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nota Fiscal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnEntradaNotaFiscal.Glyph = CType(resources.GetObject("btnEntradaNotaFiscal.Glyph"), System.Drawing.Image)
        Me.btnEntradaNotaFiscal.Id = 190
        Me.btnEntradaNotaFiscal.LargeGlyph = CType(resources.GetObject("btnEntradaNotaFiscal.LargeGlyph"), System.Drawing.Image)
        Me.btnEntradaNotaFiscal.Name = "btnEntradaNotaFiscal"
        '
        'btnComprasGestorNfe
        '
        Me.btnComprasGestorNfe.Caption = "Gestor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nota Fiscal"
        Me.btnComprasGestorNfe.Glyph = CType(resources.GetObject("btnComprasGestorNfe.Glyph"), System.Drawing.Image)
        Me.btnComprasGestorNfe.Id = 192
        Me.btnComprasGestorNfe.LargeGlyph = CType(resources.GetObject("btnComprasGestorNfe.LargeGlyph"), System.Drawing.Image)
        Me.btnComprasGestorNfe.Name = "btnComprasGestorNfe"
        '
        'btnFinanceiro_Concilia_Caixa
        '
        Me.btnFinanceiro_Concilia_Caixa.Caption = "Conciliação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Caixa"
        Me.btnFinanceiro_Concilia_Caixa.Id = 193
        Me.btnFinanceiro_Concilia_Caixa.LargeGlyph = Global.MisaLix.My.Resources.Resources.creditcard
        Me.btnFinanceiro_Concilia_Caixa.Name = "btnFinanceiro_Concilia_Caixa"
        '
        'btnGerenciamentoConta
        '
        Me.btnGerenciamentoConta.Caption = "Gerenciamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Conta"
        Me.btnGerenciamentoConta.Glyph = CType(resources.GetObject("btnGerenciamentoConta.Glyph"), System.Drawing.Image)
        Me.btnGerenciamentoConta.Id = 194
        Me.btnGerenciamentoConta.LargeGlyph = CType(resources.GetObject("btnGerenciamentoConta.LargeGlyph"), System.Drawing.Image)
        Me.btnGerenciamentoConta.Name = "btnGerenciamentoConta"
        '
        'btnLivroCaixa
        '
        Me.btnLivroCaixa.Caption = "Livro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Caixa"
        Me.btnLivroCaixa.Glyph = CType(resources.GetObject("btnLivroCaixa.Glyph"), System.Drawing.Image)
        Me.btnLivroCaixa.Id = 195
        Me.btnLivroCaixa.LargeGlyph = CType(resources.GetObject("btnLivroCaixa.LargeGlyph"), System.Drawing.Image)
        Me.btnLivroCaixa.Name = "btnLivroCaixa"
        '
        'btnFluxoCaixa
        '
        Me.btnFluxoCaixa.Caption = "Fluxo de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Caixa"
        Me.btnFluxoCaixa.Glyph = CType(resources.GetObject("btnFluxoCaixa.Glyph"), System.Drawing.Image)
        Me.btnFluxoCaixa.Id = 196
        Me.btnFluxoCaixa.LargeGlyph = CType(resources.GetObject("btnFluxoCaixa.LargeGlyph"), System.Drawing.Image)
        Me.btnFluxoCaixa.Name = "btnFluxoCaixa"
        '
        'btnRastreamentoProduto
        '
        Me.btnRastreamentoProduto.Caption = "Rastreamento"
        Me.btnRastreamentoProduto.Glyph = CType(resources.GetObject("btnRastreamentoProduto.Glyph"), System.Drawing.Image)
        Me.btnRastreamentoProduto.Id = 197
        Me.btnRastreamentoProduto.LargeGlyph = CType(resources.GetObject("btnRastreamentoProduto.LargeGlyph"), System.Drawing.Image)
        Me.btnRastreamentoProduto.Name = "btnRastreamentoProduto"
        '
        'BarSubItem20
        '
        Me.BarSubItem20.Caption = "Revendas"
        Me.BarSubItem20.Glyph = CType(resources.GetObject("BarSubItem20.Glyph"), System.Drawing.Image)
        Me.BarSubItem20.Id = 203
        Me.BarSubItem20.LargeGlyph = CType(resources.GetObject("BarSubItem20.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem20.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNovaRevenda)})
        Me.BarSubItem20.Name = "BarSubItem20"
        '
        'btnNovaRevenda
        '
        Me.btnNovaRevenda.Caption = "Cadastro Revendas"
        Me.btnNovaRevenda.Glyph = CType(resources.GetObject("btnNovaRevenda.Glyph"), System.Drawing.Image)
        Me.btnNovaRevenda.Id = 204
        Me.btnNovaRevenda.LargeGlyph = CType(resources.GetObject("btnNovaRevenda.LargeGlyph"), System.Drawing.Image)
        Me.btnNovaRevenda.Name = "btnNovaRevenda"
        '
        'btnMalaDiretaMenu
        '
        Me.btnMalaDiretaMenu.Caption = "Mala Direta"
        Me.btnMalaDiretaMenu.Glyph = CType(resources.GetObject("btnMalaDiretaMenu.Glyph"), System.Drawing.Image)
        Me.btnMalaDiretaMenu.Id = 208
        Me.btnMalaDiretaMenu.LargeGlyph = CType(resources.GetObject("btnMalaDiretaMenu.LargeGlyph"), System.Drawing.Image)
        Me.btnMalaDiretaMenu.Name = "btnMalaDiretaMenu"
        '
        'BarSubItem34
        '
        Me.BarSubItem34.Caption = "Fiscal"
        Me.BarSubItem34.Glyph = CType(resources.GetObject("BarSubItem34.Glyph"), System.Drawing.Image)
        Me.BarSubItem34.Id = 211
        Me.BarSubItem34.LargeGlyph = CType(resources.GetObject("BarSubItem34.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem34.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGerarRps)})
        Me.BarSubItem34.Name = "BarSubItem34"
        '
        'btnGerarRps
        '
        Me.btnGerarRps.Caption = "Gerar RPS"
        Me.btnGerarRps.Id = 212
        Me.btnGerarRps.Name = "btnGerarRps"
        '
        'btnNFeConfig
        '
        Me.btnNFeConfig.Caption = "Configuração" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFe"
        Me.btnNFeConfig.Glyph = CType(resources.GetObject("btnNFeConfig.Glyph"), System.Drawing.Image)
        Me.btnNFeConfig.Id = 213
        Me.btnNFeConfig.LargeGlyph = CType(resources.GetObject("btnNFeConfig.LargeGlyph"), System.Drawing.Image)
        Me.btnNFeConfig.Name = "btnNFeConfig"
        '
        'btnNFeEmissao
        '
        Me.btnNFeEmissao.Caption = "Emissão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFe"
        Me.btnNFeEmissao.Glyph = CType(resources.GetObject("btnNFeEmissao.Glyph"), System.Drawing.Image)
        Me.btnNFeEmissao.Id = 214
        Me.btnNFeEmissao.LargeGlyph = CType(resources.GetObject("btnNFeEmissao.LargeGlyph"), System.Drawing.Image)
        Me.btnNFeEmissao.Name = "btnNFeEmissao"
        '
        'btnNFeGestor
        '
        Me.btnNFeGestor.Caption = "Gestor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NFe"
        Me.btnNFeGestor.Glyph = CType(resources.GetObject("btnNFeGestor.Glyph"), System.Drawing.Image)
        Me.btnNFeGestor.Id = 215
        Me.btnNFeGestor.LargeGlyph = CType(resources.GetObject("btnNFeGestor.LargeGlyph"), System.Drawing.Image)
        Me.btnNFeGestor.Name = "btnNFeGestor"
        '
        'BarButtonItem44
        '
        Me.BarButtonItem44.Caption = "Solicitação de Transferência"
        Me.BarButtonItem44.Glyph = CType(resources.GetObject("BarButtonItem44.Glyph"), System.Drawing.Image)
        Me.BarButtonItem44.Id = 216
        Me.BarButtonItem44.LargeGlyph = CType(resources.GetObject("BarButtonItem44.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem44.Name = "BarButtonItem44"
        '
        'btnFaturamento
        '
        Me.btnFaturamento.Caption = "Faturamento"
        Me.btnFaturamento.Glyph = CType(resources.GetObject("btnFaturamento.Glyph"), System.Drawing.Image)
        Me.btnFaturamento.Id = 224
        Me.btnFaturamento.LargeGlyph = CType(resources.GetObject("btnFaturamento.LargeGlyph"), System.Drawing.Image)
        Me.btnFaturamento.Name = "btnFaturamento"
        '
        'btnOrcamentoTransferencia
        '
        Me.btnOrcamentoTransferencia.Caption = "Transferência" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estoque"
        Me.btnOrcamentoTransferencia.Glyph = CType(resources.GetObject("btnOrcamentoTransferencia.Glyph"), System.Drawing.Image)
        Me.btnOrcamentoTransferencia.Id = 228
        Me.btnOrcamentoTransferencia.LargeGlyph = CType(resources.GetObject("btnOrcamentoTransferencia.LargeGlyph"), System.Drawing.Image)
        Me.btnOrcamentoTransferencia.Name = "btnOrcamentoTransferencia"
        '
        'btnLancamentoReceitaDespesa
        '
        Me.btnLancamentoReceitaDespesa.Caption = "Lançamento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Receita X Despesas"
        Me.btnLancamentoReceitaDespesa.Glyph = CType(resources.GetObject("btnLancamentoReceitaDespesa.Glyph"), System.Drawing.Image)
        Me.btnLancamentoReceitaDespesa.Id = 229
        Me.btnLancamentoReceitaDespesa.LargeGlyph = CType(resources.GetObject("btnLancamentoReceitaDespesa.LargeGlyph"), System.Drawing.Image)
        Me.btnLancamentoReceitaDespesa.Name = "btnLancamentoReceitaDespesa"
        '
        'btnOrcamentoGestor
        '
        Me.btnOrcamentoGestor.Caption = "Gestor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnOrcamentoGestor.Glyph = CType(resources.GetObject("btnOrcamentoGestor.Glyph"), System.Drawing.Image)
        Me.btnOrcamentoGestor.Id = 231
        Me.btnOrcamentoGestor.LargeGlyph = CType(resources.GetObject("btnOrcamentoGestor.LargeGlyph"), System.Drawing.Image)
        Me.btnOrcamentoGestor.Name = "btnOrcamentoGestor"
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup19, Me.RibbonPageGroup25, Me.RibbonPageGroup11, Me.grupoPromocoes, Me.RibbonPageGroup23, Me.RibbonPageGroup21, Me.grupoMalaDireta, Me.RibbonPageGroup20, Me.grupoCadastroFinanceiro, Me.grupoArquivoDigital, Me.grupoBilheteiro, Me.rpgCadastroRevenda})
        Me.RibbonPage4.Image = CType(resources.GetObject("RibbonPage4.Image"), System.Drawing.Image)
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Cadastros"
        '
        'RibbonPageGroup19
        '
        Me.RibbonPageGroup19.AllowTextClipping = False
        Me.RibbonPageGroup19.ItemLinks.Add(Me.BarSubItem24)
        Me.RibbonPageGroup19.Name = "RibbonPageGroup19"
        Me.RibbonPageGroup19.ShowCaptionButton = False
        '
        'RibbonPageGroup25
        '
        Me.RibbonPageGroup25.AllowTextClipping = False
        Me.RibbonPageGroup25.ItemLinks.Add(Me.BarSubItem33)
        Me.RibbonPageGroup25.Name = "RibbonPageGroup25"
        Me.RibbonPageGroup25.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.BarSubItem13)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'grupoPromocoes
        '
        Me.grupoPromocoes.AllowTextClipping = False
        Me.grupoPromocoes.ItemLinks.Add(Me.BarSubItem30)
        Me.grupoPromocoes.Name = "grupoPromocoes"
        Me.grupoPromocoes.ShowCaptionButton = False
        '
        'RibbonPageGroup23
        '
        Me.RibbonPageGroup23.AllowTextClipping = False
        Me.RibbonPageGroup23.ItemLinks.Add(Me.BarSubItem28)
        Me.RibbonPageGroup23.Name = "RibbonPageGroup23"
        Me.RibbonPageGroup23.ShowCaptionButton = False
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.ItemLinks.Add(Me.BarSubItem26)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.ShowCaptionButton = False
        '
        'grupoMalaDireta
        '
        Me.grupoMalaDireta.AllowTextClipping = False
        Me.grupoMalaDireta.ItemLinks.Add(Me.BarSubItem27)
        Me.grupoMalaDireta.Name = "grupoMalaDireta"
        Me.grupoMalaDireta.ShowCaptionButton = False
        '
        'RibbonPageGroup20
        '
        Me.RibbonPageGroup20.AllowTextClipping = False
        Me.RibbonPageGroup20.ItemLinks.Add(Me.BarSubItem25)
        Me.RibbonPageGroup20.Name = "RibbonPageGroup20"
        Me.RibbonPageGroup20.ShowCaptionButton = False
        '
        'grupoCadastroFinanceiro
        '
        Me.grupoCadastroFinanceiro.AllowTextClipping = False
        Me.grupoCadastroFinanceiro.ItemLinks.Add(Me.BarSubItem14)
        Me.grupoCadastroFinanceiro.Name = "grupoCadastroFinanceiro"
        Me.grupoCadastroFinanceiro.ShowCaptionButton = False
        '
        'grupoArquivoDigital
        '
        Me.grupoArquivoDigital.AllowTextClipping = False
        Me.grupoArquivoDigital.ItemLinks.Add(Me.BarSubItem19)
        Me.grupoArquivoDigital.Name = "grupoArquivoDigital"
        Me.grupoArquivoDigital.ShowCaptionButton = False
        '
        'grupoBilheteiro
        '
        Me.grupoBilheteiro.AllowTextClipping = False
        Me.grupoBilheteiro.ItemLinks.Add(Me.BarSubItem23)
        Me.grupoBilheteiro.Name = "grupoBilheteiro"
        Me.grupoBilheteiro.ShowCaptionButton = False
        '
        'rpgCadastroRevenda
        '
        Me.rpgCadastroRevenda.AllowTextClipping = False
        Me.rpgCadastroRevenda.ItemLinks.Add(Me.BarSubItem20)
        Me.rpgCadastroRevenda.Name = "rpgCadastroRevenda"
        Me.rpgCadastroRevenda.ShowCaptionButton = False
        '
        'categoriaEstoque
        '
        Me.categoriaEstoque.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup29, Me.RibbonPageGroup30, Me.RibbonPageGroup31, Me.RibbonPageGroup32, Me.RibbonPageGroup43, Me.RibbonPageGroup33, Me.RibbonPageGroup34, Me.RibbonPageGroup39})
        Me.categoriaEstoque.Image = CType(resources.GetObject("categoriaEstoque.Image"), System.Drawing.Image)
        Me.categoriaEstoque.Name = "categoriaEstoque"
        Me.categoriaEstoque.Text = "Estoque"
        '
        'RibbonPageGroup29
        '
        Me.RibbonPageGroup29.AllowTextClipping = False
        Me.RibbonPageGroup29.ItemLinks.Add(Me.BarButtonItem86)
        Me.RibbonPageGroup29.Name = "RibbonPageGroup29"
        Me.RibbonPageGroup29.ShowCaptionButton = False
        '
        'RibbonPageGroup30
        '
        Me.RibbonPageGroup30.AllowTextClipping = False
        Me.RibbonPageGroup30.ItemLinks.Add(Me.BarButtonItem91)
        Me.RibbonPageGroup30.Name = "RibbonPageGroup30"
        Me.RibbonPageGroup30.ShowCaptionButton = False
        '
        'RibbonPageGroup31
        '
        Me.RibbonPageGroup31.AllowTextClipping = False
        Me.RibbonPageGroup31.ItemLinks.Add(Me.BarButtonItem88)
        Me.RibbonPageGroup31.Name = "RibbonPageGroup31"
        Me.RibbonPageGroup31.ShowCaptionButton = False
        '
        'RibbonPageGroup32
        '
        Me.RibbonPageGroup32.AllowTextClipping = False
        Me.RibbonPageGroup32.ItemLinks.Add(Me.BarButtonItem89)
        Me.RibbonPageGroup32.Name = "RibbonPageGroup32"
        Me.RibbonPageGroup32.ShowCaptionButton = False
        '
        'RibbonPageGroup43
        '
        Me.RibbonPageGroup43.AllowTextClipping = False
        Me.RibbonPageGroup43.ItemLinks.Add(Me.BarButtonItem44)
        Me.RibbonPageGroup43.Name = "RibbonPageGroup43"
        Me.RibbonPageGroup43.ShowCaptionButton = False
        '
        'RibbonPageGroup33
        '
        Me.RibbonPageGroup33.AllowTextClipping = False
        Me.RibbonPageGroup33.ItemLinks.Add(Me.BarButtonItem90)
        Me.RibbonPageGroup33.Name = "RibbonPageGroup33"
        Me.RibbonPageGroup33.ShowCaptionButton = False
        '
        'RibbonPageGroup34
        '
        Me.RibbonPageGroup34.AllowTextClipping = False
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem92)
        Me.RibbonPageGroup34.Name = "RibbonPageGroup34"
        Me.RibbonPageGroup34.ShowCaptionButton = False
        Me.RibbonPageGroup34.Visible = False
        '
        'RibbonPageGroup39
        '
        Me.RibbonPageGroup39.AllowTextClipping = False
        Me.RibbonPageGroup39.ItemLinks.Add(Me.btnRastreamentoProduto)
        Me.RibbonPageGroup39.Name = "RibbonPageGroup39"
        Me.RibbonPageGroup39.ShowCaptionButton = False
        Me.RibbonPageGroup39.Visible = False
        '
        'categoriaCompras
        '
        Me.categoriaCompras.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup26, Me.RibbonPageGroup27, Me.RibbonPageGroup28, Me.RibbonPageGroup15, Me.RibbonPageGroup14})
        Me.categoriaCompras.Image = CType(resources.GetObject("categoriaCompras.Image"), System.Drawing.Image)
        Me.categoriaCompras.Name = "categoriaCompras"
        Me.categoriaCompras.Text = "Compras"
        '
        'RibbonPageGroup26
        '
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnComprasSolicitacao)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.ShowCaptionButton = False
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.AllowTextClipping = False
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnComprasCotacao)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.ShowCaptionButton = False
        '
        'RibbonPageGroup28
        '
        Me.RibbonPageGroup28.AllowTextClipping = False
        Me.RibbonPageGroup28.ItemLinks.Add(Me.btnComprasCalendario)
        Me.RibbonPageGroup28.Name = "RibbonPageGroup28"
        Me.RibbonPageGroup28.ShowCaptionButton = False
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnEntradaNotaFiscal)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.AllowTextClipping = False
        Me.RibbonPageGroup14.ItemLinks.Add(Me.btnComprasGestorNfe)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        '
        'categoriaFinanceiro
        '
        Me.categoriaFinanceiro.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup35, Me.grupoFaturamento, Me.RibbonPageGroup36, Me.RibbonPageGroup38, Me.RibbonPageGroup37})
        Me.categoriaFinanceiro.Image = CType(resources.GetObject("categoriaFinanceiro.Image"), System.Drawing.Image)
        Me.categoriaFinanceiro.Name = "categoriaFinanceiro"
        Me.categoriaFinanceiro.Text = "Financeiro"
        '
        'RibbonPageGroup35
        '
        Me.RibbonPageGroup35.AllowTextClipping = False
        Me.RibbonPageGroup35.ItemLinks.Add(Me.btnFinanceiro_Concilia_Caixa)
        Me.RibbonPageGroup35.Name = "RibbonPageGroup35"
        Me.RibbonPageGroup35.ShowCaptionButton = False
        '
        'grupoFaturamento
        '
        Me.grupoFaturamento.AllowTextClipping = False
        Me.grupoFaturamento.ItemLinks.Add(Me.btnFaturamento)
        Me.grupoFaturamento.Name = "grupoFaturamento"
        Me.grupoFaturamento.ShowCaptionButton = False
        '
        'RibbonPageGroup36
        '
        Me.RibbonPageGroup36.AllowTextClipping = False
        Me.RibbonPageGroup36.ItemLinks.Add(Me.btnGerenciamentoConta)
        Me.RibbonPageGroup36.Name = "RibbonPageGroup36"
        Me.RibbonPageGroup36.ShowCaptionButton = False
        '
        'RibbonPageGroup38
        '
        Me.RibbonPageGroup38.AllowTextClipping = False
        Me.RibbonPageGroup38.ItemLinks.Add(Me.btnFluxoCaixa)
        Me.RibbonPageGroup38.Name = "RibbonPageGroup38"
        Me.RibbonPageGroup38.ShowCaptionButton = False
        '
        'RibbonPageGroup37
        '
        Me.RibbonPageGroup37.AllowTextClipping = False
        Me.RibbonPageGroup37.ItemLinks.Add(Me.btnLivroCaixa)
        Me.RibbonPageGroup37.Name = "RibbonPageGroup37"
        Me.RibbonPageGroup37.ShowCaptionButton = False
        '
        'grupoOrcamento
        '
        Me.grupoOrcamento.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup17, Me.RibbonPageGroup12, Me.grupoReceitaDespesas, Me.RibbonPageGroup13})
        Me.grupoOrcamento.Image = CType(resources.GetObject("grupoOrcamento.Image"), System.Drawing.Image)
        Me.grupoOrcamento.Name = "grupoOrcamento"
        Me.grupoOrcamento.Text = "Orçamento"
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnGerarOrcamento)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.ShowCaptionButton = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnOrcamentoTransferencia)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'grupoReceitaDespesas
        '
        Me.grupoReceitaDespesas.AllowTextClipping = False
        Me.grupoReceitaDespesas.ItemLinks.Add(Me.btnLancamentoReceitaDespesa)
        Me.grupoReceitaDespesas.Name = "grupoReceitaDespesas"
        Me.grupoReceitaDespesas.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btnOrcamentoGestor)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'grupoNfe
        '
        Me.grupoNfe.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup40, Me.RibbonPageGroup41, Me.RibbonPageGroup42})
        Me.grupoNfe.Image = CType(resources.GetObject("grupoNfe.Image"), System.Drawing.Image)
        Me.grupoNfe.Name = "grupoNfe"
        Me.grupoNfe.Text = "NFe"
        '
        'RibbonPageGroup40
        '
        Me.RibbonPageGroup40.AllowTextClipping = False
        Me.RibbonPageGroup40.ItemLinks.Add(Me.btnNFeConfig)
        Me.RibbonPageGroup40.Name = "RibbonPageGroup40"
        Me.RibbonPageGroup40.ShowCaptionButton = False
        '
        'RibbonPageGroup41
        '
        Me.RibbonPageGroup41.AllowTextClipping = False
        Me.RibbonPageGroup41.ItemLinks.Add(Me.btnNFeEmissao)
        Me.RibbonPageGroup41.Name = "RibbonPageGroup41"
        Me.RibbonPageGroup41.ShowCaptionButton = False
        '
        'RibbonPageGroup42
        '
        Me.RibbonPageGroup42.AllowTextClipping = False
        Me.RibbonPageGroup42.ItemLinks.Add(Me.btnNFeGestor)
        Me.RibbonPageGroup42.Name = "RibbonPageGroup42"
        Me.RibbonPageGroup42.ShowCaptionButton = False
        '
        'grupoRelatorios
        '
        Me.grupoRelatorios.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup9, Me.RibbonPageGroup8, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.grupoFiscal})
        Me.grupoRelatorios.Image = CType(resources.GetObject("grupoRelatorios.Image"), System.Drawing.Image)
        Me.grupoRelatorios.Name = "grupoRelatorios"
        ReduceOperation1.Behavior = DevExpress.XtraBars.Ribbon.ReduceOperationBehavior.Single
        ReduceOperation1.Group = Nothing
        ReduceOperation1.ItemLinkIndex = 0
        ReduceOperation1.ItemLinksCount = 0
        ReduceOperation1.Operation = DevExpress.XtraBars.Ribbon.ReduceOperationType.ButtonGroups
        Me.grupoRelatorios.ReduceOperations.Add(ReduceOperation1)
        Me.grupoRelatorios.Text = "Relatórios"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarSubItem4)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarSubItem12)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarSubItem10)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarSubItem8)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarSubItem5)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.Glyph = CType(resources.GetObject("RibbonPageGroup4.Glyph"), System.Drawing.Image)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarSubItem6)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarSubItem9)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.ist)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'grupoFiscal
        '
        Me.grupoFiscal.AllowTextClipping = False
        Me.grupoFiscal.ItemLinks.Add(Me.BarSubItem34)
        Me.grupoFiscal.Name = "grupoFiscal"
        Me.grupoFiscal.ShowCaptionButton = False
        '
        'mnuGwSistema
        '
        Me.mnuGwSistema.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10})
        Me.mnuGwSistema.Image = CType(resources.GetObject("mnuGwSistema.Image"), System.Drawing.Image)
        Me.mnuGwSistema.Name = "mnuGwSistema"
        Me.mnuGwSistema.Text = "Gw Sistema"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnControleLicenca)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup18})
        Me.RibbonPage2.Image = CType(resources.GetObject("RibbonPage2.Image"), System.Drawing.Image)
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Fechar Sistema"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnLogOff)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Visible = False
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.ShowCaptionButton = False
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RepositoryItemComboBox3
        '
        Me.RepositoryItemComboBox3.AutoHeight = False
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        Me.RepositoryItemComboBox3.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RepositoryItemMemoExEdit2
        '
        Me.RepositoryItemMemoExEdit2.AutoHeight = False
        Me.RepositoryItemMemoExEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoExEdit2.Name = "RepositoryItemMemoExEdit2"
        '
        'RibbonStatusBar2
        '
        Me.RibbonStatusBar2.ItemLinks.Add(Me.lblVersao)
        Me.RibbonStatusBar2.ItemLinks.Add(Me.cboLojas)
        Me.RibbonStatusBar2.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar2.Name = "RibbonStatusBar2"
        Me.RibbonStatusBar2.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar2.Size = New System.Drawing.Size(1023, 25)
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 474)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1079, 25)
        '
        'imglista
        '
        Me.imglista.ImageStream = CType(resources.GetObject("imglista.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imglista.InsertGalleryImage("add_16x16.png", "images/actions/add_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/actions/add_16x16.png"), 0)
        Me.imglista.Images.SetKeyName(0, "add_16x16.png")
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'BarSubItem21
        '
        Me.BarSubItem21.Caption = "Estoque"
        Me.BarSubItem21.Glyph = CType(resources.GetObject("BarSubItem21.Glyph"), System.Drawing.Image)
        Me.BarSubItem21.Id = 122
        Me.BarSubItem21.LargeGlyph = CType(resources.GetObject("BarSubItem21.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem21.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem86), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem91), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem88), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem89), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem90), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem92)})
        Me.BarSubItem21.Name = "BarSubItem21"
        '
        'nbcInformacoes
        '
        Me.nbcInformacoes.ActiveGroup = Me.NavBarGroup1
        Me.nbcInformacoes.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.nbcInformacoes.Dock = System.Windows.Forms.DockStyle.Left
        Me.nbcInformacoes.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.nbcInformacoes.Location = New System.Drawing.Point(0, 118)
        Me.nbcInformacoes.Name = "nbcInformacoes"
        Me.nbcInformacoes.OptionsNavPane.ExpandedWidth = 1023
        Me.nbcInformacoes.OptionsNavPane.ShowOverflowPanel = False
        Me.nbcInformacoes.OptionsNavPane.ShowSplitter = False
        Me.nbcInformacoes.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.nbcInformacoes.Size = New System.Drawing.Size(1023, 587)
        Me.nbcInformacoes.TabIndex = 14
        Me.nbcInformacoes.Text = "Informações e Alertas"
        Me.nbcInformacoes.Visible = False
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Informações e Alertas"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 80
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.XtraTabControl1)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(1023, 508)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Vendas_Produtos
        Me.XtraTabControl1.Size = New System.Drawing.Size(1023, 508)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Vendas_Produtos, Me.XtraTabPage2})
        '
        'Aba_Vendas_Produtos
        '
        Me.Aba_Vendas_Produtos.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Vendas_Produtos.Appearance.Header.Options.UseFont = True
        Me.Aba_Vendas_Produtos.Controls.Add(Me.lycVendaProduto)
        Me.Aba_Vendas_Produtos.Image = CType(resources.GetObject("Aba_Vendas_Produtos.Image"), System.Drawing.Image)
        Me.Aba_Vendas_Produtos.Name = "Aba_Vendas_Produtos"
        Me.Aba_Vendas_Produtos.Size = New System.Drawing.Size(1017, 477)
        Me.Aba_Vendas_Produtos.Text = "Vendas"
        '
        'lycVendaProduto
        '
        Me.lycVendaProduto.AllowCustomizationMenu = False
        Me.lycVendaProduto.Controls.Add(Me.chc_Produtos_Vendedor)
        Me.lycVendaProduto.Controls.Add(Me.chc_produos_modulo)
        Me.lycVendaProduto.Controls.Add(Me.chc_vendas_subgrupo)
        Me.lycVendaProduto.Controls.Add(Me.chc_vendas_produto)
        Me.lycVendaProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lycVendaProduto.Location = New System.Drawing.Point(0, 0)
        Me.lycVendaProduto.Name = "lycVendaProduto"
        Me.lycVendaProduto.Root = Me.LayoutControlGroup1
        Me.lycVendaProduto.Size = New System.Drawing.Size(1017, 477)
        Me.lycVendaProduto.TabIndex = 0
        Me.lycVendaProduto.Text = "LayoutControl1"
        '
        'chc_Produtos_Vendedor
        '
        XYDiagram1.AxisX.Range.AlwaysShowZeroLevel = True
        XYDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram1.AxisX.Range.SideMarginsEnabled = True
        XYDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram1.AxisY.Range.AlwaysShowZeroLevel = True
        XYDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram1.AxisY.Range.SideMarginsEnabled = True
        XYDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.chc_Produtos_Vendedor.Diagram = XYDiagram1
        Me.chc_Produtos_Vendedor.Location = New System.Drawing.Point(2, 658)
        Me.chc_Produtos_Vendedor.Name = "chc_Produtos_Vendedor"
        Series1.Name = "Series 1"
        Series2.Name = "Series 2"
        Me.chc_Produtos_Vendedor.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.chc_Produtos_Vendedor.Size = New System.Drawing.Size(996, 300)
        Me.chc_Produtos_Vendedor.TabIndex = 7
        '
        'chc_produos_modulo
        '
        XYDiagram2.AxisX.Range.AlwaysShowZeroLevel = True
        XYDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram2.AxisX.Range.SideMarginsEnabled = True
        XYDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram2.AxisY.Range.AlwaysShowZeroLevel = True
        XYDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram2.AxisY.Range.SideMarginsEnabled = True
        XYDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        Me.chc_produos_modulo.Diagram = XYDiagram2
        Me.chc_produos_modulo.Location = New System.Drawing.Point(499, 18)
        Me.chc_produos_modulo.Name = "chc_produos_modulo"
        Series3.Name = "Series 1"
        Series4.Name = "Series 2"
        Me.chc_produos_modulo.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series3, Series4}
        Me.chc_produos_modulo.Size = New System.Drawing.Size(499, 300)
        Me.chc_produos_modulo.TabIndex = 6
        '
        'chc_vendas_subgrupo
        '
        XYDiagram3.AxisX.Range.AlwaysShowZeroLevel = True
        XYDiagram3.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram3.AxisX.Range.SideMarginsEnabled = True
        XYDiagram3.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram3.AxisY.Range.AlwaysShowZeroLevel = True
        XYDiagram3.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram3.AxisY.Range.SideMarginsEnabled = True
        XYDiagram3.AxisY.VisibleInPanesSerializable = "-1"
        Me.chc_vendas_subgrupo.Diagram = XYDiagram3
        Me.chc_vendas_subgrupo.Location = New System.Drawing.Point(2, 338)
        Me.chc_vendas_subgrupo.Name = "chc_vendas_subgrupo"
        Series5.Name = "Series 1"
        Series6.Name = "Series 2"
        Me.chc_vendas_subgrupo.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series5, Series6}
        Me.chc_vendas_subgrupo.Size = New System.Drawing.Size(996, 300)
        Me.chc_vendas_subgrupo.TabIndex = 5
        '
        'chc_vendas_produto
        '
        SimpleDiagram2.EqualPieSize = False
        Me.chc_vendas_produto.Diagram = SimpleDiagram2
        Me.chc_vendas_produto.Location = New System.Drawing.Point(2, 18)
        Me.chc_vendas_produto.Name = "chc_vendas_produto"
        PiePointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        PieSeriesLabel1.PointOptions = PiePointOptions2
        Series7.Label = PieSeriesLabel1
        Series7.Name = "Series 1"
        PieSeriesView2.RuntimeExploding = False
        Series7.View = PieSeriesView2
        Me.chc_vendas_produto.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series7}
        PiePointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.General
        PieSeriesLabel2.PointOptions = PiePointOptions1
        Me.chc_vendas_produto.SeriesTemplate.Label = PieSeriesLabel2
        PieSeriesView1.RuntimeExploding = False
        Me.chc_vendas_produto.SeriesTemplate.View = PieSeriesView1
        Me.chc_vendas_produto.Size = New System.Drawing.Size(493, 300)
        Me.chc_vendas_produto.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciVendaProdutoGraficoPizza, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1000, 960)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciVendaProdutoGraficoPizza
        '
        Me.lciVendaProdutoGraficoPizza.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciVendaProdutoGraficoPizza.AppearanceItemCaption.Options.UseFont = True
        Me.lciVendaProdutoGraficoPizza.Control = Me.chc_vendas_produto
        Me.lciVendaProdutoGraficoPizza.CustomizationFormText = "Produto Vendidos"
        Me.lciVendaProdutoGraficoPizza.Location = New System.Drawing.Point(0, 0)
        Me.lciVendaProdutoGraficoPizza.MinSize = New System.Drawing.Size(1, 320)
        Me.lciVendaProdutoGraficoPizza.Name = "lciVendaProdutoGraficoPizza"
        Me.lciVendaProdutoGraficoPizza.Size = New System.Drawing.Size(497, 320)
        Me.lciVendaProdutoGraficoPizza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVendaProdutoGraficoPizza.Text = "Os 10 mais vendidos"
        Me.lciVendaProdutoGraficoPizza.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciVendaProdutoGraficoPizza.TextSize = New System.Drawing.Size(115, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.chc_vendas_subgrupo
        Me.LayoutControlItem1.CustomizationFormText = "SubGrupos"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 320)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1000, 320)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Pelo SubGrupos"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(115, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.chc_produos_modulo
        Me.LayoutControlItem2.CustomizationFormText = "Produtos Vendidos"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(497, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 320)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(503, 320)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Por Módulo"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(115, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chc_Produtos_Vendedor
        Me.LayoutControlItem3.CustomizationFormText = "Por Vendedor"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 640)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(119, 320)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1000, 320)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Por Vendedor"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(115, 13)
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(160, 477)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = Global.MisaLix.My.Resources.Resources.logo393x195transparente1
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1023, 730)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'frm_principal
        '
        Me.ActiveGlowColor = System.Drawing.Color.Empty
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImageStore = Global.MisaLix.My.Resources.Resources.Wallpapers_room_com___Edisso_by_yingjunjiu_1280x1024
        Me.ClientSize = New System.Drawing.Size(1023, 730)
        Me.Controls.Add(Me.nbcInformacoes)
        Me.Controls.Add(Me.RibbonStatusBar2)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Glow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.InactiveGlowColor = System.Drawing.Color.Empty
        Me.Name = "frm_principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestor Web Office"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryILUpEditLojas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoExEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imglista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nbcInformacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbcInformacoes.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Vendas_Produtos.ResumeLayout(False)
        CType(Me.lycVendaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lycVendaProduto.ResumeLayout(False)
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chc_Produtos_Vendedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XYDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chc_produos_modulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XYDiagram3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chc_vendas_subgrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PieSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chc_vendas_produto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVendaProdutoGraficoPizza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
