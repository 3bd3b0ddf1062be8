Partial Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compras_cotacao_novo))
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnMenuAnalise = New DevExpress.XtraBars.BarSubItem()
        Me.btnAnalisePorProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnalisePorFornecedor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEmailEnvio = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVerificarPreenchimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirListagem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovaCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReenviarPedidoFornecedor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnImprimirResultadoPesquisa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirListagemProdutoCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirListagemTodosFornecedoresProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirPedidoRealizado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirPedidoSintetico = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirSolicitacaoVinculada = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarSubItem()
        Me.btnImprimirListagemCompleta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirSomenteVencedoresLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirResumoEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirResumoFornecedores = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoAnalise = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFinaliza = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImpressaoLancamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pagCotacoesFinalizadas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lycBase = New DevExpress.XtraLayout.LayoutControl()
        Me.btnSalvaProdutoFornecedor = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQtdProduto = New DevExpress.XtraEditors.TextEdit()
        Me.lblEstoque = New DevExpress.XtraEditors.LabelControl()
        Me.lblFatorProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.cboSetorLancamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroCotacao = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkSomenteExcluidas = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlResultado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResultado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcuraCotacao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlResumoEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResumoEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFornecedoresSeparacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresSeparacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosSeparacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSeparacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCotacaoPendenteProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacaoPendenteProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCotacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chtControlAnaliseProduto = New DevExpress.XtraCharts.ChartControl()
        Me.grdControlFornecedoresAnalise = New DevExpress.XtraGrid.GridControl()
        Me.grdViewForncedoresAnalise = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoAnalise = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoAnalise = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtFavoritoQtdPadrao = New DevExpress.XtraEditors.TextEdit()
        Me.btnSalvaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFavoritoFornecedor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritoFornecedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritoProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritoProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritoTitulo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritoTitulo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFornecedoresCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGrupoOpcao = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabCotacaoLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabControlCotacao = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabCotacaoProdutos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUndCompra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFatorProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCotacaoFornecedores = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCotacaoSeparacaoEmpresas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCotacaoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabSolicitacaoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabFavorito = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCotacaoFinalizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lycBase.SuspendLayout()
        CType(Me.txtQtdProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSomenteExcluidas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlResumoEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResumoEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedoresSeparacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedoresSeparacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSeparacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSeparacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCotacaoPendenteProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCotacaoPendenteProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCotacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCotacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtControlAnaliseProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedoresAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewForncedoresAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFavoritoQtdPadrao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritoFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritoFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritoTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritoTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedoresCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedoresCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGrupoOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUndCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFatorProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoSeparacaoEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCotacaoFinalizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnMenuAnalise, Me.btnAnalisePorProduto, Me.btnAnalisePorFornecedor, Me.btnEmailEnvio, Me.btnVerificarPreenchimento, Me.btnVoltar, Me.btnFinalizarCotacao, Me.btnImprimirListagem, Me.BarButtonItem2, Me.btnNovaCotacao, Me.btnReenviarPedidoFornecedor, Me.BarSubItem1, Me.btnImprimirResultadoPesquisa, Me.btnImprimirListagemProdutoCotacao, Me.btnImprimirListagemTodosFornecedoresProdutos, Me.btnImprimirPedidoRealizado, Me.btnImprimirPedidoSintetico, Me.btnCancelarCotacao, Me.btnImprimirSolicitacaoVinculada, Me.btnExcluirCotacao, Me.BarSubItem2, Me.BarButtonItem1, Me.BarButtonItem3, Me.BarButtonItem4, Me.btnImprimir, Me.btnImprimirListagemCompleta, Me.btnImprimirSomenteVencedoresLancamento, Me.btnImprimirResumoEmpresas, Me.btnImprimirResumoFornecedores})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 41
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnMenuAnalise
        '
        Me.btnMenuAnalise.Caption = "Análise de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação"
        Me.btnMenuAnalise.Glyph = CType(resources.GetObject("btnMenuAnalise.Glyph"), System.Drawing.Image)
        Me.btnMenuAnalise.Id = 3
        Me.btnMenuAnalise.LargeGlyph = CType(resources.GetObject("btnMenuAnalise.LargeGlyph"), System.Drawing.Image)
        Me.btnMenuAnalise.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnalisePorProduto), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAnalisePorFornecedor)})
        Me.btnMenuAnalise.Name = "btnMenuAnalise"
        '
        'btnAnalisePorProduto
        '
        Me.btnAnalisePorProduto.Caption = "Análise por Produto"
        Me.btnAnalisePorProduto.Id = 4
        Me.btnAnalisePorProduto.Name = "btnAnalisePorProduto"
        '
        'btnAnalisePorFornecedor
        '
        Me.btnAnalisePorFornecedor.Caption = "Análise por Fornecedor"
        Me.btnAnalisePorFornecedor.Id = 5
        Me.btnAnalisePorFornecedor.Name = "btnAnalisePorFornecedor"
        '
        'btnEmailEnvio
        '
        Me.btnEmailEnvio.Caption = "Enviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação"
        Me.btnEmailEnvio.Glyph = CType(resources.GetObject("btnEmailEnvio.Glyph"), System.Drawing.Image)
        Me.btnEmailEnvio.Id = 7
        Me.btnEmailEnvio.LargeGlyph = CType(resources.GetObject("btnEmailEnvio.LargeGlyph"), System.Drawing.Image)
        Me.btnEmailEnvio.Name = "btnEmailEnvio"
        '
        'btnVerificarPreenchimento
        '
        Me.btnVerificarPreenchimento.Caption = "Verificar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Preenchimento"
        Me.btnVerificarPreenchimento.Glyph = CType(resources.GetObject("btnVerificarPreenchimento.Glyph"), System.Drawing.Image)
        Me.btnVerificarPreenchimento.Id = 8
        Me.btnVerificarPreenchimento.LargeGlyph = CType(resources.GetObject("btnVerificarPreenchimento.LargeGlyph"), System.Drawing.Image)
        Me.btnVerificarPreenchimento.Name = "btnVerificarPreenchimento"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 9
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnFinalizarCotacao
        '
        Me.btnFinalizarCotacao.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação"
        Me.btnFinalizarCotacao.Glyph = CType(resources.GetObject("btnFinalizarCotacao.Glyph"), System.Drawing.Image)
        Me.btnFinalizarCotacao.Id = 10
        Me.btnFinalizarCotacao.LargeGlyph = CType(resources.GetObject("btnFinalizarCotacao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarCotacao.Name = "btnFinalizarCotacao"
        '
        'btnImprimirListagem
        '
        Me.btnImprimirListagem.Caption = "Imprimir Listagem"
        Me.btnImprimirListagem.Id = 14
        Me.btnImprimirListagem.Name = "btnImprimirListagem"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Imprimir Análise"
        Me.BarButtonItem2.Id = 15
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnNovaCotacao
        '
        Me.btnNovaCotacao.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação(F3)"
        Me.btnNovaCotacao.Glyph = CType(resources.GetObject("btnNovaCotacao.Glyph"), System.Drawing.Image)
        Me.btnNovaCotacao.Id = 17
        Me.btnNovaCotacao.LargeGlyph = CType(resources.GetObject("btnNovaCotacao.LargeGlyph"), System.Drawing.Image)
        Me.btnNovaCotacao.Name = "btnNovaCotacao"
        '
        'btnReenviarPedidoFornecedor
        '
        Me.btnReenviarPedidoFornecedor.Caption = "Reenviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pedido Fornecedor"
        Me.btnReenviarPedidoFornecedor.Glyph = CType(resources.GetObject("btnReenviarPedidoFornecedor.Glyph"), System.Drawing.Image)
        Me.btnReenviarPedidoFornecedor.Id = 18
        Me.btnReenviarPedidoFornecedor.LargeGlyph = CType(resources.GetObject("btnReenviarPedidoFornecedor.LargeGlyph"), System.Drawing.Image)
        Me.btnReenviarPedidoFornecedor.Name = "btnReenviarPedidoFornecedor"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Imprimir"
        Me.BarSubItem1.Glyph = CType(resources.GetObject("BarSubItem1.Glyph"), System.Drawing.Image)
        Me.BarSubItem1.Id = 21
        Me.BarSubItem1.LargeGlyph = CType(resources.GetObject("BarSubItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirResultadoPesquisa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirListagemProdutoCotacao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirListagemTodosFornecedoresProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirPedidoRealizado), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirPedidoSintetico), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirSolicitacaoVinculada)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnImprimirResultadoPesquisa
        '
        Me.btnImprimirResultadoPesquisa.Caption = "Imprimir Resultado da Pesquisa"
        Me.btnImprimirResultadoPesquisa.Id = 22
        Me.btnImprimirResultadoPesquisa.Name = "btnImprimirResultadoPesquisa"
        '
        'btnImprimirListagemProdutoCotacao
        '
        Me.btnImprimirListagemProdutoCotacao.Caption = "Imprimir Listagem dos Produtos da Cotação Somente Vencedores"
        Me.btnImprimirListagemProdutoCotacao.Id = 23
        Me.btnImprimirListagemProdutoCotacao.Name = "btnImprimirListagemProdutoCotacao"
        '
        'btnImprimirListagemTodosFornecedoresProdutos
        '
        Me.btnImprimirListagemTodosFornecedoresProdutos.Caption = "Imprimir Listagem dos Produtos da Cotação Todos os Forncedores e Produtos"
        Me.btnImprimirListagemTodosFornecedoresProdutos.Id = 24
        Me.btnImprimirListagemTodosFornecedoresProdutos.Name = "btnImprimirListagemTodosFornecedoresProdutos"
        '
        'btnImprimirPedidoRealizado
        '
        Me.btnImprimirPedidoRealizado.Caption = "Imprimir Pedido Realizado"
        Me.btnImprimirPedidoRealizado.Id = 25
        Me.btnImprimirPedidoRealizado.Name = "btnImprimirPedidoRealizado"
        '
        'btnImprimirPedidoSintetico
        '
        Me.btnImprimirPedidoSintetico.Caption = "Imprimir Pedido Realizado Sintético (Necessário seleção do Check)"
        Me.btnImprimirPedidoSintetico.Id = 26
        Me.btnImprimirPedidoSintetico.Name = "btnImprimirPedidoSintetico"
        '
        'btnImprimirSolicitacaoVinculada
        '
        Me.btnImprimirSolicitacaoVinculada.Caption = "Imprimir Solicitação Vinculada"
        Me.btnImprimirSolicitacaoVinculada.Id = 28
        Me.btnImprimirSolicitacaoVinculada.Name = "btnImprimirSolicitacaoVinculada"
        '
        'btnCancelarCotacao
        '
        Me.btnCancelarCotacao.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação"
        Me.btnCancelarCotacao.Glyph = CType(resources.GetObject("btnCancelarCotacao.Glyph"), System.Drawing.Image)
        Me.btnCancelarCotacao.Id = 27
        Me.btnCancelarCotacao.LargeGlyph = CType(resources.GetObject("btnCancelarCotacao.LargeGlyph"), System.Drawing.Image)
        Me.btnCancelarCotacao.Name = "btnCancelarCotacao"
        '
        'btnExcluirCotacao
        '
        Me.btnExcluirCotacao.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cotação"
        Me.btnExcluirCotacao.Glyph = CType(resources.GetObject("btnExcluirCotacao.Glyph"), System.Drawing.Image)
        Me.btnExcluirCotacao.Id = 29
        Me.btnExcluirCotacao.LargeGlyph = CType(resources.GetObject("btnExcluirCotacao.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirCotacao.Name = "btnExcluirCotacao"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Imprimir"
        Me.BarSubItem2.Glyph = CType(resources.GetObject("BarSubItem2.Glyph"), System.Drawing.Image)
        Me.BarSubItem2.Id = 31
        Me.BarSubItem2.LargeGlyph = CType(resources.GetObject("BarSubItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Imprimir Listagem Todos Produto e Fornecedores"
        Me.BarButtonItem1.Id = 32
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Imprimir Listagem Somente Vencedores"
        Me.BarButtonItem3.Id = 33
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Imprimir Resumo de Empresas"
        Me.BarButtonItem4.Id = 34
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 36
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirListagemCompleta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirSomenteVencedoresLancamento), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirResumoEmpresas), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirResumoFornecedores)})
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnImprimirListagemCompleta
        '
        Me.btnImprimirListagemCompleta.Caption = "Imprimir Listagem Todos Produtos e Fornecedores"
        Me.btnImprimirListagemCompleta.Id = 37
        Me.btnImprimirListagemCompleta.Name = "btnImprimirListagemCompleta"
        '
        'btnImprimirSomenteVencedoresLancamento
        '
        Me.btnImprimirSomenteVencedoresLancamento.Caption = "Imprimir Listagem Somente Vencedores"
        Me.btnImprimirSomenteVencedoresLancamento.Id = 38
        Me.btnImprimirSomenteVencedoresLancamento.Name = "btnImprimirSomenteVencedoresLancamento"
        '
        'btnImprimirResumoEmpresas
        '
        Me.btnImprimirResumoEmpresas.Caption = "Imprimir Resumo Produtos"
        Me.btnImprimirResumoEmpresas.Id = 39
        Me.btnImprimirResumoEmpresas.Name = "btnImprimirResumoEmpresas"
        '
        'btnImprimirResumoFornecedores
        '
        Me.btnImprimirResumoFornecedores.Caption = "Imprimir Resumo Fornecedores"
        Me.btnImprimirResumoFornecedores.Id = 40
        Me.btnImprimirResumoFornecedores.Name = "btnImprimirResumoFornecedores"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.grupoAnalise, Me.grupoEmail, Me.grupoFinaliza, Me.grupoImpressaoLancamento, Me.pagCotacoesFinalizadas, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnNovaCotacao)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnExcluirCotacao)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Text = "Limpa Formulário"
        '
        'grupoAnalise
        '
        Me.grupoAnalise.AllowTextClipping = False
        Me.grupoAnalise.ItemLinks.Add(Me.btnMenuAnalise)
        Me.grupoAnalise.Name = "grupoAnalise"
        Me.grupoAnalise.ShowCaptionButton = False
        Me.grupoAnalise.Text = "Análise"
        '
        'grupoEmail
        '
        Me.grupoEmail.AllowTextClipping = False
        Me.grupoEmail.ItemLinks.Add(Me.btnEmailEnvio)
        Me.grupoEmail.ItemLinks.Add(Me.btnVerificarPreenchimento)
        Me.grupoEmail.Name = "grupoEmail"
        Me.grupoEmail.ShowCaptionButton = False
        Me.grupoEmail.Text = "Envio e verificação"
        '
        'grupoFinaliza
        '
        Me.grupoFinaliza.AllowTextClipping = False
        Me.grupoFinaliza.ItemLinks.Add(Me.btnFinalizarCotacao)
        Me.grupoFinaliza.Name = "grupoFinaliza"
        Me.grupoFinaliza.ShowCaptionButton = False
        Me.grupoFinaliza.Text = "Finalização"
        '
        'grupoImpressaoLancamento
        '
        Me.grupoImpressaoLancamento.AllowTextClipping = False
        Me.grupoImpressaoLancamento.ItemLinks.Add(Me.btnImprimir)
        Me.grupoImpressaoLancamento.Name = "grupoImpressaoLancamento"
        Me.grupoImpressaoLancamento.ShowCaptionButton = False
        Me.grupoImpressaoLancamento.Text = "Impressão"
        '
        'pagCotacoesFinalizadas
        '
        Me.pagCotacoesFinalizadas.AllowTextClipping = False
        Me.pagCotacoesFinalizadas.ItemLinks.Add(Me.btnReenviarPedidoFornecedor)
        Me.pagCotacoesFinalizadas.ItemLinks.Add(Me.BarSubItem1)
        Me.pagCotacoesFinalizadas.ItemLinks.Add(Me.btnCancelarCotacao)
        Me.pagCotacoesFinalizadas.Name = "pagCotacoesFinalizadas"
        Me.pagCotacoesFinalizadas.ShowCaptionButton = False
        Me.pagCotacoesFinalizadas.Text = "Cotações Finalizadas"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Fechar"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lycBase
        '
        Me.lycBase.AllowCustomizationMenu = False
        Me.lycBase.Controls.Add(Me.btnSalvaProdutoFornecedor)
        Me.lycBase.Controls.Add(Me.txtQtdProduto)
        Me.lycBase.Controls.Add(Me.lblEstoque)
        Me.lycBase.Controls.Add(Me.lblFatorProduto)
        Me.lycBase.Controls.Add(Me.lblUndCompra)
        Me.lycBase.Controls.Add(Me.lblDescricaoProduto)
        Me.lycBase.Controls.Add(Me.txtCodigoProduto)
        Me.lycBase.Controls.Add(Me.cboSetorLancamento)
        Me.lycBase.Controls.Add(Me.txtSetorEstoque)
        Me.lycBase.Controls.Add(Me.lblNumeroCotacao)
        Me.lycBase.Controls.Add(Me.grdControlProdutos)
        Me.lycBase.Controls.Add(Me.chkSomenteExcluidas)
        Me.lycBase.Controls.Add(Me.grdControlResultado)
        Me.lycBase.Controls.Add(Me.btnProcuraCotacao)
        Me.lycBase.Controls.Add(Me.txtCriterio)
        Me.lycBase.Controls.Add(Me.dtpFinal)
        Me.lycBase.Controls.Add(Me.dtpInicial)
        Me.lycBase.Controls.Add(Me.cboOpcaoProcura)
        Me.lycBase.Controls.Add(Me.grdControlEmpresas)
        Me.lycBase.Controls.Add(Me.grdControlResumoEmpresas)
        Me.lycBase.Controls.Add(Me.grdControlFornecedoresSeparacao)
        Me.lycBase.Controls.Add(Me.grdControlProdutosSeparacao)
        Me.lycBase.Controls.Add(Me.grdControlCotacaoPendenteProdutos)
        Me.lycBase.Controls.Add(Me.grdControlCotacaoPendente)
        Me.lycBase.Controls.Add(Me.grdControlSolicitacoesProduto)
        Me.lycBase.Controls.Add(Me.grdControlSolicitacoes)
        Me.lycBase.Controls.Add(Me.chtControlAnaliseProduto)
        Me.lycBase.Controls.Add(Me.grdControlFornecedoresAnalise)
        Me.lycBase.Controls.Add(Me.grdControlProdutoAnalise)
        Me.lycBase.Controls.Add(Me.txtFavoritoQtdPadrao)
        Me.lycBase.Controls.Add(Me.btnSalvaFavorito)
        Me.lycBase.Controls.Add(Me.txtTituloFavorito)
        Me.lycBase.Controls.Add(Me.grdControlFavoritoFornecedor)
        Me.lycBase.Controls.Add(Me.grdControlFavoritoProduto)
        Me.lycBase.Controls.Add(Me.grdControlFavoritoTitulo)
        Me.lycBase.Controls.Add(Me.grdControlFornecedoresCotacao)
        Me.lycBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lycBase.Location = New System.Drawing.Point(0, 115)
        Me.lycBase.Name = "lycBase"
        Me.lycBase.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(812, 438, 250, 350))
        Me.lycBase.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lycBase.Root = Me.LayoutControlGroup1
        Me.lycBase.Size = New System.Drawing.Size(1008, 522)
        Me.lycBase.TabIndex = 2
        Me.lycBase.Text = "LayoutControl1"
        '
        'btnSalvaProdutoFornecedor
        '
        Me.btnSalvaProdutoFornecedor.Image = CType(resources.GetObject("btnSalvaProdutoFornecedor.Image"), System.Drawing.Image)
        Me.btnSalvaProdutoFornecedor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaProdutoFornecedor.Location = New System.Drawing.Point(934, 68)
        Me.btnSalvaProdutoFornecedor.Name = "btnSalvaProdutoFornecedor"
        Me.btnSalvaProdutoFornecedor.Size = New System.Drawing.Size(50, 36)
        Me.btnSalvaProdutoFornecedor.TabIndex = 16
        Me.btnSalvaProdutoFornecedor.Text = "SimpleButton1"
        '
        'txtQtdProduto
        '
        Me.txtQtdProduto.Location = New System.Drawing.Point(850, 84)
        Me.txtQtdProduto.MenuManager = Me.RibbonControl1
        Me.txtQtdProduto.Name = "txtQtdProduto"
        Me.txtQtdProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdProduto.Properties.Appearance.Options.UseFont = True
        Me.txtQtdProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdProduto.Size = New System.Drawing.Size(80, 20)
        Me.txtQtdProduto.TabIndex = 15
        '
        'lblEstoque
        '
        Me.lblEstoque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblEstoque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblEstoque.Location = New System.Drawing.Point(766, 84)
        Me.lblEstoque.Name = "lblEstoque"
        Me.lblEstoque.Size = New System.Drawing.Size(80, 20)
        Me.lblEstoque.TabIndex = 14
        '
        'lblFatorProduto
        '
        Me.lblFatorProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFatorProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatorProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFatorProduto.Location = New System.Drawing.Point(712, 84)
        Me.lblFatorProduto.Name = "lblFatorProduto"
        Me.lblFatorProduto.Size = New System.Drawing.Size(50, 20)
        Me.lblFatorProduto.TabIndex = 13
        '
        'lblUndCompra
        '
        Me.lblUndCompra.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUndCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUndCompra.Location = New System.Drawing.Point(628, 84)
        Me.lblUndCompra.Name = "lblUndCompra"
        Me.lblUndCompra.Size = New System.Drawing.Size(80, 20)
        Me.lblUndCompra.TabIndex = 12
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(430, 84)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(194, 20)
        Me.lblDescricaoProduto.TabIndex = 11
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Location = New System.Drawing.Point(336, 84)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(90, 20)
        Me.txtCodigoProduto.TabIndex = 10
        '
        'cboSetorLancamento
        '
        Me.cboSetorLancamento.EnterMoveNextControl = True
        Me.cboSetorLancamento.Location = New System.Drawing.Point(217, 84)
        Me.cboSetorLancamento.MenuManager = Me.RibbonControl1
        Me.cboSetorLancamento.Name = "cboSetorLancamento"
        Me.cboSetorLancamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSetorLancamento.Properties.Appearance.Options.UseFont = True
        Me.cboSetorLancamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSetorLancamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSetorLancamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorLancamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboSetorLancamento.Size = New System.Drawing.Size(115, 20)
        Me.cboSetorLancamento.TabIndex = 9
        '
        'txtSetorEstoque
        '
        Me.txtSetorEstoque.EnterMoveNextControl = True
        Me.txtSetorEstoque.Location = New System.Drawing.Point(98, 84)
        Me.txtSetorEstoque.MenuManager = Me.RibbonControl1
        Me.txtSetorEstoque.Name = "txtSetorEstoque"
        Me.txtSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSetorEstoque.Properties.ReadOnly = True
        Me.txtSetorEstoque.Size = New System.Drawing.Size(115, 20)
        Me.txtSetorEstoque.TabIndex = 8
        '
        'lblNumeroCotacao
        '
        Me.lblNumeroCotacao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNumeroCotacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCotacao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroCotacao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroCotacao.Location = New System.Drawing.Point(24, 84)
        Me.lblNumeroCotacao.Name = "lblNumeroCotacao"
        Me.lblNumeroCotacao.Size = New System.Drawing.Size(70, 20)
        Me.lblNumeroCotacao.TabIndex = 7
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(24, 127)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(960, 371)
        Me.grdControlProdutos.TabIndex = 6
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        '
        'chkSomenteExcluidas
        '
        Me.chkSomenteExcluidas.EnterMoveNextControl = True
        Me.chkSomenteExcluidas.Location = New System.Drawing.Point(19, 57)
        Me.chkSomenteExcluidas.MenuManager = Me.RibbonControl1
        Me.chkSomenteExcluidas.Name = "chkSomenteExcluidas"
        Me.chkSomenteExcluidas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSomenteExcluidas.Properties.Appearance.Options.UseFont = True
        Me.chkSomenteExcluidas.Properties.Caption = "Somente Excluídas"
        Me.chkSomenteExcluidas.Size = New System.Drawing.Size(140, 19)
        Me.chkSomenteExcluidas.TabIndex = 27
        '
        'grdControlResultado
        '
        Me.grdControlResultado.Location = New System.Drawing.Point(19, 97)
        Me.grdControlResultado.MainView = Me.grdViewResultado
        Me.grdControlResultado.MenuManager = Me.RibbonControl1
        Me.grdControlResultado.Name = "grdControlResultado"
        Me.grdControlResultado.Size = New System.Drawing.Size(970, 406)
        Me.grdControlResultado.TabIndex = 33
        Me.grdControlResultado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResultado})
        '
        'grdViewResultado
        '
        Me.grdViewResultado.GridControl = Me.grdControlResultado
        Me.grdViewResultado.Name = "grdViewResultado"
        '
        'btnProcuraCotacao
        '
        Me.btnProcuraCotacao.Image = CType(resources.GetObject("btnProcuraCotacao.Image"), System.Drawing.Image)
        Me.btnProcuraCotacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraCotacao.Location = New System.Drawing.Point(949, 41)
        Me.btnProcuraCotacao.Name = "btnProcuraCotacao"
        Me.btnProcuraCotacao.Size = New System.Drawing.Size(40, 36)
        Me.btnProcuraCotacao.TabIndex = 32
        Me.btnProcuraCotacao.Text = "SimpleButton1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(535, 57)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(410, 20)
        Me.txtCriterio.TabIndex = 31
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2017, 7, 1, 12, 29, 34, 217)
        Me.dtpFinal.Location = New System.Drawing.Point(421, 57)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(110, 20)
        Me.dtpFinal.TabIndex = 30
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2017, 7, 1, 12, 29, 19, 232)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(307, 57)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(110, 20)
        Me.dtpInicial.TabIndex = 29
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(163, 57)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(140, 20)
        Me.cboOpcaoProcura.TabIndex = 28
        '
        'grdControlEmpresas
        '
        Me.grdControlEmpresas.Location = New System.Drawing.Point(24, 84)
        Me.grdControlEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControlEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlEmpresas.Name = "grdControlEmpresas"
        Me.grdControlEmpresas.Size = New System.Drawing.Size(406, 195)
        Me.grdControlEmpresas.TabIndex = 38
        Me.grdControlEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControlEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        '
        'grdControlResumoEmpresas
        '
        Me.grdControlResumoEmpresas.Location = New System.Drawing.Point(24, 299)
        Me.grdControlResumoEmpresas.MainView = Me.grdViewResumoEmpresas
        Me.grdControlResumoEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlResumoEmpresas.Name = "grdControlResumoEmpresas"
        Me.grdControlResumoEmpresas.Size = New System.Drawing.Size(446, 199)
        Me.grdControlResumoEmpresas.TabIndex = 36
        Me.grdControlResumoEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResumoEmpresas})
        '
        'grdViewResumoEmpresas
        '
        Me.grdViewResumoEmpresas.GridControl = Me.grdControlResumoEmpresas
        Me.grdViewResumoEmpresas.Name = "grdViewResumoEmpresas"
        '
        'grdControlFornecedoresSeparacao
        '
        Me.grdControlFornecedoresSeparacao.Location = New System.Drawing.Point(474, 299)
        Me.grdControlFornecedoresSeparacao.MainView = Me.grdViewFornecedoresSeparacao
        Me.grdControlFornecedoresSeparacao.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresSeparacao.Name = "grdControlFornecedoresSeparacao"
        Me.grdControlFornecedoresSeparacao.Size = New System.Drawing.Size(510, 199)
        Me.grdControlFornecedoresSeparacao.TabIndex = 19
        Me.grdControlFornecedoresSeparacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresSeparacao})
        '
        'grdViewFornecedoresSeparacao
        '
        Me.grdViewFornecedoresSeparacao.GridControl = Me.grdControlFornecedoresSeparacao
        Me.grdViewFornecedoresSeparacao.Name = "grdViewFornecedoresSeparacao"
        '
        'grdControlProdutosSeparacao
        '
        Me.grdControlProdutosSeparacao.Location = New System.Drawing.Point(434, 84)
        Me.grdControlProdutosSeparacao.MainView = Me.grdViewProdutosSeparacao
        Me.grdControlProdutosSeparacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSeparacao.Name = "grdControlProdutosSeparacao"
        Me.grdControlProdutosSeparacao.Size = New System.Drawing.Size(550, 195)
        Me.grdControlProdutosSeparacao.TabIndex = 18
        Me.grdControlProdutosSeparacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSeparacao})
        '
        'grdViewProdutosSeparacao
        '
        Me.grdViewProdutosSeparacao.GridControl = Me.grdControlProdutosSeparacao
        Me.grdViewProdutosSeparacao.Name = "grdViewProdutosSeparacao"
        '
        'grdControlCotacaoPendenteProdutos
        '
        Me.grdControlCotacaoPendenteProdutos.Location = New System.Drawing.Point(19, 302)
        Me.grdControlCotacaoPendenteProdutos.MainView = Me.grdViewCotacaoPendenteProdutos
        Me.grdControlCotacaoPendenteProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlCotacaoPendenteProdutos.Name = "grdControlCotacaoPendenteProdutos"
        Me.grdControlCotacaoPendenteProdutos.Size = New System.Drawing.Size(970, 201)
        Me.grdControlCotacaoPendenteProdutos.TabIndex = 37
        Me.grdControlCotacaoPendenteProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacaoPendenteProdutos})
        '
        'grdViewCotacaoPendenteProdutos
        '
        Me.grdViewCotacaoPendenteProdutos.GridControl = Me.grdControlCotacaoPendenteProdutos
        Me.grdViewCotacaoPendenteProdutos.Name = "grdViewCotacaoPendenteProdutos"
        '
        'grdControlCotacaoPendente
        '
        Me.grdControlCotacaoPendente.Location = New System.Drawing.Point(19, 60)
        Me.grdControlCotacaoPendente.MainView = Me.grdViewCotacaoPendente
        Me.grdControlCotacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlCotacaoPendente.Name = "grdControlCotacaoPendente"
        Me.grdControlCotacaoPendente.Size = New System.Drawing.Size(970, 222)
        Me.grdControlCotacaoPendente.TabIndex = 4
        Me.grdControlCotacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacaoPendente})
        '
        'grdViewCotacaoPendente
        '
        Me.grdViewCotacaoPendente.GridControl = Me.grdControlCotacaoPendente
        Me.grdViewCotacaoPendente.Name = "grdViewCotacaoPendente"
        '
        'grdControlSolicitacoesProduto
        '
        Me.grdControlSolicitacoesProduto.Location = New System.Drawing.Point(19, 307)
        Me.grdControlSolicitacoesProduto.MainView = Me.grdViewSolicitacoesProduto
        Me.grdControlSolicitacoesProduto.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesProduto.Name = "grdControlSolicitacoesProduto"
        Me.grdControlSolicitacoesProduto.Size = New System.Drawing.Size(970, 196)
        Me.grdControlSolicitacoesProduto.TabIndex = 20
        Me.grdControlSolicitacoesProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesProduto})
        '
        'grdViewSolicitacoesProduto
        '
        Me.grdViewSolicitacoesProduto.GridControl = Me.grdControlSolicitacoesProduto
        Me.grdViewSolicitacoesProduto.Name = "grdViewSolicitacoesProduto"
        '
        'grdControlSolicitacoes
        '
        Me.grdControlSolicitacoes.Location = New System.Drawing.Point(19, 57)
        Me.grdControlSolicitacoes.MainView = Me.grdViewSolicitacoes
        Me.grdControlSolicitacoes.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoes.Name = "grdControlSolicitacoes"
        Me.grdControlSolicitacoes.Size = New System.Drawing.Size(970, 230)
        Me.grdControlSolicitacoes.TabIndex = 5
        Me.grdControlSolicitacoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoes})
        '
        'grdViewSolicitacoes
        '
        Me.grdViewSolicitacoes.GridControl = Me.grdControlSolicitacoes
        Me.grdViewSolicitacoes.Name = "grdViewSolicitacoes"
        '
        'chtControlAnaliseProduto
        '
        XyDiagram1.AxisX.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.AlwaysShowZeroLevel = True
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.chtControlAnaliseProduto.Diagram = XyDiagram1
        Me.chtControlAnaliseProduto.Location = New System.Drawing.Point(328, 68)
        Me.chtControlAnaliseProduto.Name = "chtControlAnaliseProduto"
        Series1.Name = "Series 1"
        Series2.Name = "Series 2"
        Me.chtControlAnaliseProduto.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2}
        Me.chtControlAnaliseProduto.Size = New System.Drawing.Size(656, 430)
        Me.chtControlAnaliseProduto.TabIndex = 35
        '
        'grdControlFornecedoresAnalise
        '
        Me.grdControlFornecedoresAnalise.Location = New System.Drawing.Point(24, 301)
        Me.grdControlFornecedoresAnalise.MainView = Me.grdViewForncedoresAnalise
        Me.grdControlFornecedoresAnalise.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresAnalise.Name = "grdControlFornecedoresAnalise"
        Me.grdControlFornecedoresAnalise.Size = New System.Drawing.Size(300, 197)
        Me.grdControlFornecedoresAnalise.TabIndex = 34
        Me.grdControlFornecedoresAnalise.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewForncedoresAnalise})
        '
        'grdViewForncedoresAnalise
        '
        Me.grdViewForncedoresAnalise.GridControl = Me.grdControlFornecedoresAnalise
        Me.grdViewForncedoresAnalise.Name = "grdViewForncedoresAnalise"
        '
        'grdControlProdutoAnalise
        '
        Me.grdControlProdutoAnalise.Location = New System.Drawing.Point(24, 84)
        Me.grdControlProdutoAnalise.MainView = Me.grdViewProdutoAnalise
        Me.grdControlProdutoAnalise.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoAnalise.Name = "grdControlProdutoAnalise"
        Me.grdControlProdutoAnalise.Size = New System.Drawing.Size(300, 197)
        Me.grdControlProdutoAnalise.TabIndex = 33
        Me.grdControlProdutoAnalise.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoAnalise})
        '
        'grdViewProdutoAnalise
        '
        Me.grdViewProdutoAnalise.GridControl = Me.grdControlProdutoAnalise
        Me.grdViewProdutoAnalise.Name = "grdViewProdutoAnalise"
        '
        'txtFavoritoQtdPadrao
        '
        Me.txtFavoritoQtdPadrao.EnterMoveNextControl = True
        Me.txtFavoritoQtdPadrao.Location = New System.Drawing.Point(19, 57)
        Me.txtFavoritoQtdPadrao.MenuManager = Me.RibbonControl1
        Me.txtFavoritoQtdPadrao.Name = "txtFavoritoQtdPadrao"
        Me.txtFavoritoQtdPadrao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFavoritoQtdPadrao.Properties.Appearance.Options.UseFont = True
        Me.txtFavoritoQtdPadrao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFavoritoQtdPadrao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtFavoritoQtdPadrao.Size = New System.Drawing.Size(100, 20)
        Me.txtFavoritoQtdPadrao.TabIndex = 24
        '
        'btnSalvaFavorito
        '
        Me.btnSalvaFavorito.Image = CType(resources.GetObject("btnSalvaFavorito.Image"), System.Drawing.Image)
        Me.btnSalvaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaFavorito.Location = New System.Drawing.Point(949, 41)
        Me.btnSalvaFavorito.Name = "btnSalvaFavorito"
        Me.btnSalvaFavorito.Size = New System.Drawing.Size(40, 36)
        Me.btnSalvaFavorito.TabIndex = 26
        Me.btnSalvaFavorito.Text = "SimpleButton1"
        '
        'txtTituloFavorito
        '
        Me.txtTituloFavorito.Location = New System.Drawing.Point(123, 57)
        Me.txtTituloFavorito.MenuManager = Me.RibbonControl1
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloFavorito.Properties.Appearance.Options.UseFont = True
        Me.txtTituloFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloFavorito.Size = New System.Drawing.Size(822, 20)
        Me.txtTituloFavorito.TabIndex = 25
        '
        'grdControlFavoritoFornecedor
        '
        Me.grdControlFavoritoFornecedor.Location = New System.Drawing.Point(526, 312)
        Me.grdControlFavoritoFornecedor.MainView = Me.grdViewFavoritoFornecedor
        Me.grdControlFavoritoFornecedor.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritoFornecedor.Name = "grdControlFavoritoFornecedor"
        Me.grdControlFavoritoFornecedor.Size = New System.Drawing.Size(463, 191)
        Me.grdControlFavoritoFornecedor.TabIndex = 23
        Me.grdControlFavoritoFornecedor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritoFornecedor})
        '
        'grdViewFavoritoFornecedor
        '
        Me.grdViewFavoritoFornecedor.GridControl = Me.grdControlFavoritoFornecedor
        Me.grdViewFavoritoFornecedor.Name = "grdViewFavoritoFornecedor"
        '
        'grdControlFavoritoProduto
        '
        Me.grdControlFavoritoProduto.Location = New System.Drawing.Point(19, 312)
        Me.grdControlFavoritoProduto.MainView = Me.grdViewFavoritoProduto
        Me.grdControlFavoritoProduto.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritoProduto.Name = "grdControlFavoritoProduto"
        Me.grdControlFavoritoProduto.Size = New System.Drawing.Size(503, 191)
        Me.grdControlFavoritoProduto.TabIndex = 22
        Me.grdControlFavoritoProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritoProduto})
        '
        'grdViewFavoritoProduto
        '
        Me.grdViewFavoritoProduto.GridControl = Me.grdControlFavoritoProduto
        Me.grdViewFavoritoProduto.Name = "grdViewFavoritoProduto"
        '
        'grdControlFavoritoTitulo
        '
        Me.grdControlFavoritoTitulo.Location = New System.Drawing.Point(19, 100)
        Me.grdControlFavoritoTitulo.MainView = Me.grdViewFavoritoTitulo
        Me.grdControlFavoritoTitulo.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritoTitulo.Name = "grdControlFavoritoTitulo"
        Me.grdControlFavoritoTitulo.Size = New System.Drawing.Size(970, 189)
        Me.grdControlFavoritoTitulo.TabIndex = 21
        Me.grdControlFavoritoTitulo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritoTitulo})
        '
        'grdViewFavoritoTitulo
        '
        Me.grdViewFavoritoTitulo.GridControl = Me.grdControlFavoritoTitulo
        Me.grdViewFavoritoTitulo.Name = "grdViewFavoritoTitulo"
        '
        'grdControlFornecedoresCotacao
        '
        Me.grdControlFornecedoresCotacao.Location = New System.Drawing.Point(24, 87)
        Me.grdControlFornecedoresCotacao.MainView = Me.grdViewFornecedoresCotacao
        Me.grdControlFornecedoresCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresCotacao.Name = "grdControlFornecedoresCotacao"
        Me.grdControlFornecedoresCotacao.Size = New System.Drawing.Size(960, 411)
        Me.grdControlFornecedoresCotacao.TabIndex = 17
        Me.grdControlFornecedoresCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresCotacao})
        '
        'grdViewFornecedoresCotacao
        '
        Me.grdViewFornecedoresCotacao.GridControl = Me.grdControlFornecedoresCotacao
        Me.grdViewFornecedoresCotacao.Name = "grdViewFornecedoresCotacao"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGrupoOpcao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 522)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabGrupoOpcao
        '
        Me.tabGrupoOpcao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGrupoOpcao.AppearanceItemCaption.Options.UseFont = True
        Me.tabGrupoOpcao.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGrupoOpcao.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabGrupoOpcao.CustomizationFormText = "TabbedControlGroup1"
        Me.tabGrupoOpcao.Location = New System.Drawing.Point(0, 0)
        Me.tabGrupoOpcao.Name = "tabGrupoOpcao"
        Me.tabGrupoOpcao.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.tabGrupoOpcao.SelectedTabPage = Me.tabCotacaoLancamento
        Me.tabGrupoOpcao.SelectedTabPageIndex = 3
        Me.tabGrupoOpcao.Size = New System.Drawing.Size(988, 502)
        Me.tabGrupoOpcao.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCotacaoPendente, Me.tabSolicitacaoPendente, Me.tabFavorito, Me.tabCotacaoLancamento, Me.tabCotacaoFinalizadas})
        Me.tabGrupoOpcao.Text = "tabGrupoOpcao"
        '
        'tabCotacaoLancamento
        '
        Me.tabCotacaoLancamento.CustomizationFormText = "Cotação"
        Me.tabCotacaoLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabControlCotacao})
        Me.tabCotacaoLancamento.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoLancamento.Name = "tabCotacaoLancamento"
        Me.tabCotacaoLancamento.Size = New System.Drawing.Size(974, 466)
        Me.tabCotacaoLancamento.Text = "Cotação"
        '
        'tabControlCotacao
        '
        Me.tabControlCotacao.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControlCotacao.AppearanceGroup.Options.UseFont = True
        Me.tabControlCotacao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControlCotacao.AppearanceItemCaption.Options.UseFont = True
        Me.tabControlCotacao.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControlCotacao.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabControlCotacao.CustomizationFormText = "TabbedControlGroup2"
        Me.tabControlCotacao.Location = New System.Drawing.Point(0, 0)
        Me.tabControlCotacao.Name = "tabControlCotacao"
        Me.tabControlCotacao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabControlCotacao.SelectedTabPage = Me.tabCotacaoProdutos
        Me.tabControlCotacao.SelectedTabPageIndex = 0
        Me.tabControlCotacao.Size = New System.Drawing.Size(974, 466)
        Me.tabControlCotacao.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabCotacaoProdutos, Me.tabCotacaoFornecedores, Me.tabCotacaoSeparacaoEmpresas, Me.LayoutControlGroup2})
        Me.tabControlCotacao.Text = "tabControlCotacao"
        '
        'tabCotacaoProdutos
        '
        Me.tabCotacaoProdutos.CustomizationFormText = "Produtos"
        Me.tabCotacaoProdutos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.lciDescricaoProduto, Me.lciUndCompra, Me.lciFatorProduto, Me.lciEstoque, Me.lciQtd, Me.LayoutControlItem13})
        Me.tabCotacaoProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoProdutos.Name = "tabCotacaoProdutos"
        Me.tabCotacaoProdutos.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabCotacaoProdutos.Size = New System.Drawing.Size(964, 434)
        Me.tabCotacaoProdutos.Text = "Produtos"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.grdControlProdutos
        Me.LayoutControlItem3.CustomizationFormText = "Listagem"
        Me.LayoutControlItem3.Image = CType(resources.GetObject("LayoutControlItem3.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(964, 394)
        Me.LayoutControlItem3.Text = "Delete Exclui Produto ( Obs: Somente 4 casas decimais para o valor Unitário)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(452, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblNumeroCotacao
        Me.LayoutControlItem4.CustomizationFormText = "Nº Cotação"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nº Cotação"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtSetorEstoque
        Me.LayoutControlItem5.CustomizationFormText = "Setor Estoque (F2)"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(74, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Setor Estoque (F2)"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cboSetorLancamento
        Me.LayoutControlItem6.CustomizationFormText = "Setor Lançamento"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(193, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Setor Lançamento"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtCodigoProduto
        Me.LayoutControlItem7.CustomizationFormText = "Código(F2)"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(312, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Código(F2)"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciDescricaoProduto
        '
        Me.lciDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.lciDescricaoProduto.CustomizationFormText = "Descrição"
        Me.lciDescricaoProduto.Location = New System.Drawing.Point(406, 0)
        Me.lciDescricaoProduto.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDescricaoProduto.MinSize = New System.Drawing.Size(119, 40)
        Me.lciDescricaoProduto.Name = "lciDescricaoProduto"
        Me.lciDescricaoProduto.Size = New System.Drawing.Size(198, 40)
        Me.lciDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoProduto.Text = "Descrição"
        Me.lciDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoProduto.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciUndCompra
        '
        Me.lciUndCompra.Control = Me.lblUndCompra
        Me.lciUndCompra.CustomizationFormText = "Und Compra"
        Me.lciUndCompra.Location = New System.Drawing.Point(604, 0)
        Me.lciUndCompra.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciUndCompra.MinSize = New System.Drawing.Size(84, 40)
        Me.lciUndCompra.Name = "lciUndCompra"
        Me.lciUndCompra.Size = New System.Drawing.Size(84, 40)
        Me.lciUndCompra.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUndCompra.Text = "Und Compra"
        Me.lciUndCompra.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUndCompra.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciFatorProduto
        '
        Me.lciFatorProduto.Control = Me.lblFatorProduto
        Me.lciFatorProduto.CustomizationFormText = "Fator"
        Me.lciFatorProduto.Location = New System.Drawing.Point(688, 0)
        Me.lciFatorProduto.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciFatorProduto.MinSize = New System.Drawing.Size(54, 40)
        Me.lciFatorProduto.Name = "lciFatorProduto"
        Me.lciFatorProduto.Size = New System.Drawing.Size(54, 40)
        Me.lciFatorProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFatorProduto.Text = "Fator"
        Me.lciFatorProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFatorProduto.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciEstoque
        '
        Me.lciEstoque.Control = Me.lblEstoque
        Me.lciEstoque.CustomizationFormText = "Estoque"
        Me.lciEstoque.Location = New System.Drawing.Point(742, 0)
        Me.lciEstoque.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciEstoque.MinSize = New System.Drawing.Size(84, 40)
        Me.lciEstoque.Name = "lciEstoque"
        Me.lciEstoque.Size = New System.Drawing.Size(84, 40)
        Me.lciEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoque.Text = "Estoque"
        Me.lciEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstoque.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciQtd
        '
        Me.lciQtd.Control = Me.txtQtdProduto
        Me.lciQtd.CustomizationFormText = "Qtd"
        Me.lciQtd.Location = New System.Drawing.Point(826, 0)
        Me.lciQtd.MaxSize = New System.Drawing.Size(84, 40)
        Me.lciQtd.MinSize = New System.Drawing.Size(84, 40)
        Me.lciQtd.Name = "lciQtd"
        Me.lciQtd.Size = New System.Drawing.Size(84, 40)
        Me.lciQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtd.Text = "Qtd"
        Me.lciQtd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQtd.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.btnSalvaProdutoFornecedor
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Image = CType(resources.GetObject("LayoutControlItem13.Image"), System.Drawing.Image)
        Me.LayoutControlItem13.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem13.Location = New System.Drawing.Point(910, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(54, 44)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(54, 26)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'tabCotacaoFornecedores
        '
        Me.tabCotacaoFornecedores.CustomizationFormText = "Fornecedores"
        Me.tabCotacaoFornecedores.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.tabCotacaoFornecedores.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoFornecedores.Name = "tabCotacaoFornecedores"
        Me.tabCotacaoFornecedores.Size = New System.Drawing.Size(964, 434)
        Me.tabCotacaoFornecedores.Text = "Fornecedores"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlFornecedoresCotacao
        Me.LayoutControlItem8.CustomizationFormText = "Delete = Exclui Fornecedor"
        Me.LayoutControlItem8.Image = CType(resources.GetObject("LayoutControlItem8.Image"), System.Drawing.Image)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(964, 434)
        Me.LayoutControlItem8.Text = "Delete = Exclui Fornecedor"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(452, 16)
        '
        'tabCotacaoSeparacaoEmpresas
        '
        Me.tabCotacaoSeparacaoEmpresas.CustomizationFormText = "Separação Por Empresas"
        Me.tabCotacaoSeparacaoEmpresas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem28, Me.LayoutControlItem25, Me.LayoutControlItem10})
        Me.tabCotacaoSeparacaoEmpresas.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoSeparacaoEmpresas.Name = "tabCotacaoSeparacaoEmpresas"
        Me.tabCotacaoSeparacaoEmpresas.Size = New System.Drawing.Size(964, 434)
        Me.tabCotacaoSeparacaoEmpresas.Text = "Separação Por Empresas"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdControlProdutosSeparacao
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(410, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(176, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(554, 215)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Produtos"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.grdControlEmpresas
        Me.LayoutControlItem28.CustomizationFormText = "Empresas"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(368, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(410, 215)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Empresas"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlResumoEmpresas
        Me.LayoutControlItem25.CustomizationFormText = "Resumo Empresas"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(368, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(450, 219)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Resumo Produto Empresa"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdControlFornecedoresSeparacao
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(450, 215)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(176, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(514, 219)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Resumo Fornecedores"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Análise"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(964, 434)
        Me.LayoutControlGroup2.Text = "Análise"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.grdControlProdutoAnalise
        Me.LayoutControlItem20.CustomizationFormText = "Produtos"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(304, 0)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(304, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(304, 217)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Produtos"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.grdControlFornecedoresAnalise
        Me.LayoutControlItem21.CustomizationFormText = "Fornecedores"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(304, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(304, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(304, 217)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Fornecedores"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(452, 13)
        Me.LayoutControlItem21.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.chtControlAnaliseProduto
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(660, 434)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'tabCotacaoPendente
        '
        Me.tabCotacaoPendente.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCotacaoPendente.AppearanceGroup.Options.UseFont = True
        Me.tabCotacaoPendente.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabCotacaoPendente.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabCotacaoPendente.CustomizationFormText = "Cotação Pendente"
        Me.tabCotacaoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem27})
        Me.tabCotacaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoPendente.Name = "tabCotacaoPendente"
        Me.tabCotacaoPendente.Size = New System.Drawing.Size(974, 466)
        Me.tabCotacaoPendente.Text = "Cotação Pendente"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlCotacaoPendente
        Me.LayoutControlItem1.CustomizationFormText = "Listagem"
        Me.LayoutControlItem1.Image = CType(resources.GetObject("LayoutControlItem1.Image"), System.Drawing.Image)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(974, 245)
        Me.LayoutControlItem1.Text = "Delete Exclui Cotação / Dublo Click ou Enter Carrega Cotação"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(452, 16)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.grdControlCotacaoPendenteProdutos
        Me.LayoutControlItem27.CustomizationFormText = "Produtos"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 245)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(974, 221)
        Me.LayoutControlItem27.Text = "Produtos"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(452, 13)
        '
        'tabSolicitacaoPendente
        '
        Me.tabSolicitacaoPendente.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSolicitacaoPendente.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.tabSolicitacaoPendente.CustomizationFormText = "Solicitação Pendente"
        Me.tabSolicitacaoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem11})
        Me.tabSolicitacaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.tabSolicitacaoPendente.Name = "tabSolicitacaoPendente"
        Me.tabSolicitacaoPendente.Size = New System.Drawing.Size(974, 466)
        Me.tabSolicitacaoPendente.Text = "Solicitação Pendente"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlSolicitacoes
        Me.LayoutControlItem2.CustomizationFormText = "Listagem"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(974, 250)
        Me.LayoutControlItem2.Text = "Duplo Click ou Enter Carrega a Solicitação"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.grdControlSolicitacoesProduto
        Me.LayoutControlItem11.CustomizationFormText = "Produtos"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(974, 216)
        Me.LayoutControlItem11.Text = "Produtos"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(452, 13)
        '
        'tabFavorito
        '
        Me.tabFavorito.CustomizationFormText = "Favorito"
        Me.tabFavorito.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.tabFavorito.Location = New System.Drawing.Point(0, 0)
        Me.tabFavorito.Name = "tabFavorito"
        Me.tabFavorito.Size = New System.Drawing.Size(974, 466)
        Me.tabFavorito.Text = "Favorito"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.grdControlFavoritoTitulo
        Me.LayoutControlItem12.CustomizationFormText = "Delete Exclui Favorito / Duplo Click ou Enter Carrega Favorito"
        Me.LayoutControlItem12.Image = CType(resources.GetObject("LayoutControlItem12.Image"), System.Drawing.Image)
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(974, 212)
        Me.LayoutControlItem12.Text = "Delete Exclui Favorito / Duplo Click ou Enter Carrega Favorito"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(452, 16)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.grdControlFavoritoProduto
        Me.LayoutControlItem14.CustomizationFormText = "Delete Exclui Produto"
        Me.LayoutControlItem14.Image = CType(resources.GetObject("LayoutControlItem14.Image"), System.Drawing.Image)
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(507, 214)
        Me.LayoutControlItem14.Text = "Delete Exclui Produto"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(452, 16)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdControlFavoritoFornecedor
        Me.LayoutControlItem15.CustomizationFormText = "Delete Exclui Fornecedor"
        Me.LayoutControlItem15.Image = CType(resources.GetObject("LayoutControlItem15.Image"), System.Drawing.Image)
        Me.LayoutControlItem15.Location = New System.Drawing.Point(507, 252)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(467, 214)
        Me.LayoutControlItem15.Text = "Delete Exclui Fornecedor"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(452, 16)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtTituloFavorito
        Me.LayoutControlItem16.CustomizationFormText = "Título do Favorito"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(104, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(366, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(826, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Título do Favorito"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.btnSalvaFavorito
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(930, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtFavoritoQtdPadrao
        Me.LayoutControlItem18.CustomizationFormText = "Qtd Padrão"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Qtd Padrão"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(452, 13)
        '
        'tabCotacaoFinalizadas
        '
        Me.tabCotacaoFinalizadas.CustomizationFormText = "Cotações Finalizadas"
        Me.tabCotacaoFinalizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.lciDataInicial, Me.lciDataFinal, Me.lciCriterio, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem26})
        Me.tabCotacaoFinalizadas.Location = New System.Drawing.Point(0, 0)
        Me.tabCotacaoFinalizadas.Name = "tabCotacaoFinalizadas"
        Me.tabCotacaoFinalizadas.Size = New System.Drawing.Size(974, 466)
        Me.tabCotacaoFinalizadas.Text = "Cotações Finalizadas"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem19.CustomizationFormText = "Opção"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(144, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Opção"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(288, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(114, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(402, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(114, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(452, 13)
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.CustomizationFormText = "Critério"
        Me.lciCriterio.Location = New System.Drawing.Point(516, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCriterio.MinSize = New System.Drawing.Size(1, 40)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(414, 40)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnProcuraCotacao
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(930, 0)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(44, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.grdControlResultado
        Me.LayoutControlItem24.CustomizationFormText = "Resultado"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(974, 426)
        Me.LayoutControlItem24.Text = "Resultado ( Selecione o Pedido e Aperte Delete para realizar o cancelamento )"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(452, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.chkSomenteExcluidas
        Me.LayoutControlItem26.CustomizationFormText = " "
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = " "
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(452, 13)
        '
        'frm_compras_cotacao_novo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.lycBase)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_compras_cotacao_novo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cotação"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lycBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lycBase.ResumeLayout(False)
        CType(Me.txtQtdProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSomenteExcluidas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlResumoEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResumoEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedoresSeparacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedoresSeparacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSeparacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSeparacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCotacaoPendenteProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCotacaoPendenteProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCotacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCotacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtControlAnaliseProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedoresAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewForncedoresAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFavoritoQtdPadrao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritoFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritoFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritoTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritoTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedoresCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedoresCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGrupoOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUndCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFatorProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoSeparacaoEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCotacaoFinalizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
