Partial Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_transferencia_estoque))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnRetornarTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReimprimirTransferencia = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnCarregaTodosProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarregaTodosProdutosEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirSemQtd = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupFinalizaTransferencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExcluirTransferencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoSemQtd = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgTodosProdutos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupRetornaTransferencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgReimprimirTransferencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.TabControlTranferencia = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_tranferencia = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbListagem = New DevExpress.XtraEditors.RadioGroup()
        Me.lblTotalQtd = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndVenda = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoEstoqueEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoLojaEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoEstoqueSaida = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoLojaSaida = New DevExpress.XtraEditors.TextEdit()
        Me.btnPesquisaEstoqueEntrega = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisaEmpresaEntrada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisaEstoqueSaida = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisaEmpresaSaida = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQuantidadeEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblFator = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroTranferenciaMercadoria = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoEstoqueEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlProdutosTransferencia = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosTransferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnAdicionarProdutoTranferencia = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoEstoqueSaida = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoLojaEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoLojaSaida = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.dtpDataTranferencia = New DevExpress.XtraEditors.DateEdit()
        Me.layoutControlGroupTransferenciaMercadoria = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoLojaSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEmpresaSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoEstoqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEstoqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoLojaEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEmpresaEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoEstoqueEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEstoqueEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoEstoqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtQuantidadeTransferencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_transferenciaPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosTransferenciaPendenteSelecionada = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosTransferenciaPendenteSelecionada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlTransferenciasPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTransferenciasPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_solicitacacoesPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgListaProdutosSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_Favorito = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_transferenciasRealizadas = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlTransferenciasRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTransferenciasRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosTransferenciasRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosTransferenciasRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupTransferenciasRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupgrdTransferenciasRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlTransferenciasRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupProdutosTransferenciasRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlTranferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlTranferencia.SuspendLayout()
        Me.aba_tranferencia.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbListagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoLojaEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoLojaSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoLojaEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoLojaSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataTranferencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataTranferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupTransferenciaMercadoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoLojaSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEmpresaSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoLojaEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEmpresaEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoEstoqueEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEstoqueEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtQuantidadeTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_transferenciaPendentes.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutosTransferenciaPendenteSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosTransferenciaPendenteSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTransferenciasPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTransferenciasPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_solicitacacoesPendentes.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgListaProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Favorito.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_transferenciasRealizadas.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupgrdTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnFinalizarTransferencia, Me.btnExcluir, Me.btnVoltar, Me.BarStaticItem1, Me.btnRetornarTransferencia, Me.btnReimprimirTransferencia, Me.lblEmpresa, Me.BarSubItem1, Me.btnCarregaTodosProdutos, Me.btnCarregaTodosProdutosEstoque, Me.btnExcluirSemQtd})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Nova  Transferência(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnFinalizarTransferencia
        '
        Me.btnFinalizarTransferencia.Caption = "Finaliza Transferência(F5)"
        Me.btnFinalizarTransferencia.Glyph = CType(resources.GetObject("btnFinalizarTransferencia.Glyph"), System.Drawing.Image)
        Me.btnFinalizarTransferencia.Id = 2
        Me.btnFinalizarTransferencia.LargeGlyph = CType(resources.GetObject("btnFinalizarTransferencia.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarTransferencia.Name = "btnFinalizarTransferencia"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir Transferência(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnRetornarTransferencia
        '
        Me.btnRetornarTransferencia.Caption = "Retornar Transferência"
        Me.btnRetornarTransferencia.Glyph = CType(resources.GetObject("btnRetornarTransferencia.Glyph"), System.Drawing.Image)
        Me.btnRetornarTransferencia.Id = 7
        Me.btnRetornarTransferencia.LargeGlyph = CType(resources.GetObject("btnRetornarTransferencia.LargeGlyph"), System.Drawing.Image)
        Me.btnRetornarTransferencia.Name = "btnRetornarTransferencia"
        '
        'btnReimprimirTransferencia
        '
        Me.btnReimprimirTransferencia.Caption = "Reimprimir Transferência"
        Me.btnReimprimirTransferencia.Glyph = CType(resources.GetObject("btnReimprimirTransferencia.Glyph"), System.Drawing.Image)
        Me.btnReimprimirTransferencia.Id = 9
        Me.btnReimprimirTransferencia.LargeGlyph = CType(resources.GetObject("btnReimprimirTransferencia.LargeGlyph"), System.Drawing.Image)
        Me.btnReimprimirTransferencia.Name = "btnReimprimirTransferencia"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 10
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Carrega Produtos"
        Me.BarSubItem1.Glyph = CType(resources.GetObject("BarSubItem1.Glyph"), System.Drawing.Image)
        Me.BarSubItem1.Id = 12
        Me.BarSubItem1.LargeGlyph = CType(resources.GetObject("BarSubItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnCarregaTodosProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCarregaTodosProdutosEstoque)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnCarregaTodosProdutos
        '
        Me.btnCarregaTodosProdutos.Caption = "Todos os Produtos"
        Me.btnCarregaTodosProdutos.Glyph = CType(resources.GetObject("btnCarregaTodosProdutos.Glyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutos.Id = 13
        Me.btnCarregaTodosProdutos.LargeGlyph = CType(resources.GetObject("btnCarregaTodosProdutos.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutos.Name = "btnCarregaTodosProdutos"
        '
        'btnCarregaTodosProdutosEstoque
        '
        Me.btnCarregaTodosProdutosEstoque.Caption = "Produtos com estoque"
        Me.btnCarregaTodosProdutosEstoque.Glyph = CType(resources.GetObject("btnCarregaTodosProdutosEstoque.Glyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutosEstoque.Id = 14
        Me.btnCarregaTodosProdutosEstoque.LargeGlyph = CType(resources.GetObject("btnCarregaTodosProdutosEstoque.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutosEstoque.Name = "btnCarregaTodosProdutosEstoque"
        '
        'btnExcluirSemQtd
        '
        Me.btnExcluirSemQtd.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sem Qtd"
        Me.btnExcluirSemQtd.Glyph = CType(resources.GetObject("btnExcluirSemQtd.Glyph"), System.Drawing.Image)
        Me.btnExcluirSemQtd.Id = 15
        Me.btnExcluirSemQtd.LargeGlyph = CType(resources.GetObject("btnExcluirSemQtd.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirSemQtd.Name = "btnExcluirSemQtd"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpGroupFinalizaTransferencia, Me.rpGroupExcluirTransferencia, Me.grupoSemQtd, Me.rpgTodosProdutos, Me.rpGroupRetornaTransferencia, Me.rpgReimprimirTransferencia, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operação"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'rpGroupFinalizaTransferencia
        '
        Me.rpGroupFinalizaTransferencia.AllowTextClipping = False
        Me.rpGroupFinalizaTransferencia.ItemLinks.Add(Me.btnFinalizarTransferencia)
        Me.rpGroupFinalizaTransferencia.Name = "rpGroupFinalizaTransferencia"
        Me.rpGroupFinalizaTransferencia.ShowCaptionButton = False
        '
        'rpGroupExcluirTransferencia
        '
        Me.rpGroupExcluirTransferencia.AllowTextClipping = False
        Me.rpGroupExcluirTransferencia.ItemLinks.Add(Me.btnExcluir)
        Me.rpGroupExcluirTransferencia.Name = "rpGroupExcluirTransferencia"
        Me.rpGroupExcluirTransferencia.ShowCaptionButton = False
        '
        'grupoSemQtd
        '
        Me.grupoSemQtd.AllowTextClipping = False
        Me.grupoSemQtd.ItemLinks.Add(Me.btnExcluirSemQtd)
        Me.grupoSemQtd.Name = "grupoSemQtd"
        Me.grupoSemQtd.ShowCaptionButton = False
        '
        'rpgTodosProdutos
        '
        Me.rpgTodosProdutos.AllowTextClipping = False
        Me.rpgTodosProdutos.ItemLinks.Add(Me.BarSubItem1)
        Me.rpgTodosProdutos.Name = "rpgTodosProdutos"
        Me.rpgTodosProdutos.ShowCaptionButton = False
        '
        'rpGroupRetornaTransferencia
        '
        Me.rpGroupRetornaTransferencia.AllowTextClipping = False
        Me.rpGroupRetornaTransferencia.ItemLinks.Add(Me.btnRetornarTransferencia)
        Me.rpGroupRetornaTransferencia.Name = "rpGroupRetornaTransferencia"
        Me.rpGroupRetornaTransferencia.ShowCaptionButton = False
        Me.rpGroupRetornaTransferencia.Visible = False
        '
        'rpgReimprimirTransferencia
        '
        Me.rpgReimprimirTransferencia.AllowTextClipping = False
        Me.rpgReimprimirTransferencia.ItemLinks.Add(Me.btnReimprimirTransferencia)
        Me.rpgReimprimirTransferencia.Name = "rpgReimprimirTransferencia"
        Me.rpgReimprimirTransferencia.ShowCaptionButton = False
        Me.rpgReimprimirTransferencia.Visible = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'TabControlTranferencia
        '
        Me.TabControlTranferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlTranferencia.Location = New System.Drawing.Point(0, 115)
        Me.TabControlTranferencia.Name = "TabControlTranferencia"
        Me.TabControlTranferencia.SelectedTabPage = Me.aba_tranferencia
        Me.TabControlTranferencia.Size = New System.Drawing.Size(1008, 590)
        Me.TabControlTranferencia.TabIndex = 3
        Me.TabControlTranferencia.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_tranferencia, Me.aba_transferenciaPendentes, Me.aba_solicitacacoesPendentes, Me.aba_Favorito, Me.aba_transferenciasRealizadas})
        '
        'aba_tranferencia
        '
        Me.aba_tranferencia.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_tranferencia.Appearance.Header.Options.UseFont = True
        Me.aba_tranferencia.Controls.Add(Me.LayoutControl1)
        Me.aba_tranferencia.Image = CType(resources.GetObject("aba_tranferencia.Image"), System.Drawing.Image)
        Me.aba_tranferencia.Name = "aba_tranferencia"
        Me.aba_tranferencia.Size = New System.Drawing.Size(1002, 559)
        Me.aba_tranferencia.Text = "Transferência"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmbListagem)
        Me.LayoutControl1.Controls.Add(Me.lblTotalQtd)
        Me.LayoutControl1.Controls.Add(Me.lblUndVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoEstoqueEntrada)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoLojaEntrada)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoEstoqueSaida)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoLojaSaida)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaEstoqueEntrega)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaEmpresaEntrada)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaEstoqueSaida)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaEmpresaSaida)
        Me.LayoutControl1.Controls.Add(Me.lblQuantidadeEstoqueAtual)
        Me.LayoutControl1.Controls.Add(Me.lblFator)
        Me.LayoutControl1.Controls.Add(Me.lblUndCompra)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroTranferenciaMercadoria)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoEstoqueEntrada)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutosTransferencia)
        Me.LayoutControl1.Controls.Add(Me.btnAdicionarProdutoTranferencia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoEstoqueSaida)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoLojaEntrada)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoLojaSaida)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.dtpDataTranferencia)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(83, 0, 324, 377)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.layoutControlGroupTransferenciaMercadoria
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl1.TabIndex = 6
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbListagem
        '
        Me.cmbListagem.Location = New System.Drawing.Point(827, 151)
        Me.cmbListagem.MenuManager = Me.RibbonControl1
        Me.cmbListagem.Name = "cmbListagem"
        Me.cmbListagem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListagem.Properties.Appearance.Options.UseFont = True
        Me.cmbListagem.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SubGrupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo e SubGrupo")})
        Me.cmbListagem.Size = New System.Drawing.Size(170, 90)
        Me.cmbListagem.StyleController = Me.LayoutControl1
        Me.cmbListagem.TabIndex = 88
        '
        'lblTotalQtd
        '
        Me.lblTotalQtd.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTotalQtd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalQtd.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotalQtd.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotalQtd.Location = New System.Drawing.Point(855, 111)
        Me.lblTotalQtd.Name = "lblTotalQtd"
        Me.lblTotalQtd.Size = New System.Drawing.Size(106, 20)
        Me.lblTotalQtd.StyleController = Me.LayoutControl1
        Me.lblTotalQtd.TabIndex = 87
        '
        'lblUndVenda
        '
        Me.lblUndVenda.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndVenda.Location = New System.Drawing.Point(813, 111)
        Me.lblUndVenda.Name = "lblUndVenda"
        Me.lblUndVenda.Size = New System.Drawing.Size(38, 20)
        Me.lblUndVenda.StyleController = Me.LayoutControl1
        Me.lblUndVenda.TabIndex = 86
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(571, 111)
        Me.txtQtdCompra.MenuManager = Me.RibbonControl1
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Size = New System.Drawing.Size(88, 20)
        Me.txtQtdCompra.StyleController = Me.LayoutControl1
        Me.txtQtdCompra.TabIndex = 10
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(723, 111)
        Me.txtQtdVenda.MenuManager = Me.RibbonControl1
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdVenda.Size = New System.Drawing.Size(86, 20)
        Me.txtQtdVenda.StyleController = Me.LayoutControl1
        Me.txtQtdVenda.TabIndex = 11
        '
        'txtDescricaoEstoqueEntrada
        '
        Me.txtDescricaoEstoqueEntrada.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueEntrada.Location = New System.Drawing.Point(811, 70)
        Me.txtDescricaoEstoqueEntrada.MenuManager = Me.RibbonControl1
        Me.txtDescricaoEstoqueEntrada.Name = "txtDescricaoEstoqueEntrada"
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEstoqueEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoqueEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoqueEntrada.Properties.ReadOnly = True
        Me.txtDescricaoEstoqueEntrada.Size = New System.Drawing.Size(150, 20)
        Me.txtDescricaoEstoqueEntrada.StyleController = Me.LayoutControl1
        Me.txtDescricaoEstoqueEntrada.TabIndex = 7
        '
        'txtDescricaoLojaEntrada
        '
        Me.txtDescricaoLojaEntrada.EnterMoveNextControl = True
        Me.txtDescricaoLojaEntrada.Location = New System.Drawing.Point(613, 70)
        Me.txtDescricaoLojaEntrada.MenuManager = Me.RibbonControl1
        Me.txtDescricaoLojaEntrada.Name = "txtDescricaoLojaEntrada"
        Me.txtDescricaoLojaEntrada.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoLojaEntrada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoLojaEntrada.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoLojaEntrada.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoLojaEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoLojaEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoLojaEntrada.Properties.ReadOnly = True
        Me.txtDescricaoLojaEntrada.Size = New System.Drawing.Size(158, 20)
        Me.txtDescricaoLojaEntrada.StyleController = Me.LayoutControl1
        Me.txtDescricaoLojaEntrada.TabIndex = 5
        '
        'txtDescricaoEstoqueSaida
        '
        Me.txtDescricaoEstoqueSaida.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueSaida.Location = New System.Drawing.Point(415, 70)
        Me.txtDescricaoEstoqueSaida.MenuManager = Me.RibbonControl1
        Me.txtDescricaoEstoqueSaida.Name = "txtDescricaoEstoqueSaida"
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEstoqueSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoqueSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoqueSaida.Properties.ReadOnly = True
        Me.txtDescricaoEstoqueSaida.Size = New System.Drawing.Size(158, 20)
        Me.txtDescricaoEstoqueSaida.StyleController = Me.LayoutControl1
        Me.txtDescricaoEstoqueSaida.TabIndex = 2
        '
        'txtDescricaoLojaSaida
        '
        Me.txtDescricaoLojaSaida.EnterMoveNextControl = True
        Me.txtDescricaoLojaSaida.Location = New System.Drawing.Point(218, 70)
        Me.txtDescricaoLojaSaida.MenuManager = Me.RibbonControl1
        Me.txtDescricaoLojaSaida.Name = "txtDescricaoLojaSaida"
        Me.txtDescricaoLojaSaida.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoLojaSaida.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoLojaSaida.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoLojaSaida.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoLojaSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoLojaSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoLojaSaida.Properties.ReadOnly = True
        Me.txtDescricaoLojaSaida.Size = New System.Drawing.Size(157, 20)
        Me.txtDescricaoLojaSaida.StyleController = Me.LayoutControl1
        Me.txtDescricaoLojaSaida.TabIndex = 1
        '
        'btnPesquisaEstoqueEntrega
        '
        Me.btnPesquisaEstoqueEntrega.Image = CType(resources.GetObject("btnPesquisaEstoqueEntrega.Image"), System.Drawing.Image)
        Me.btnPesquisaEstoqueEntrega.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaEstoqueEntrega.Location = New System.Drawing.Point(965, 46)
        Me.btnPesquisaEstoqueEntrega.Name = "btnPesquisaEstoqueEntrega"
        Me.btnPesquisaEstoqueEntrega.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaEstoqueEntrega.StyleController = Me.LayoutControl1
        Me.btnPesquisaEstoqueEntrega.TabIndex = 8
        Me.btnPesquisaEstoqueEntrega.TabStop = False
        '
        'btnPesquisaEmpresaEntrada
        '
        Me.btnPesquisaEmpresaEntrada.Image = CType(resources.GetObject("btnPesquisaEmpresaEntrada.Image"), System.Drawing.Image)
        Me.btnPesquisaEmpresaEntrada.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaEmpresaEntrada.Location = New System.Drawing.Point(775, 46)
        Me.btnPesquisaEmpresaEntrada.Name = "btnPesquisaEmpresaEntrada"
        Me.btnPesquisaEmpresaEntrada.Size = New System.Drawing.Size(32, 23)
        Me.btnPesquisaEmpresaEntrada.StyleController = Me.LayoutControl1
        Me.btnPesquisaEmpresaEntrada.TabIndex = 6
        Me.btnPesquisaEmpresaEntrada.TabStop = False
        '
        'btnPesquisaEstoqueSaida
        '
        Me.btnPesquisaEstoqueSaida.Image = CType(resources.GetObject("btnPesquisaEstoqueSaida.Image"), System.Drawing.Image)
        Me.btnPesquisaEstoqueSaida.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaEstoqueSaida.Location = New System.Drawing.Point(577, 46)
        Me.btnPesquisaEstoqueSaida.Name = "btnPesquisaEstoqueSaida"
        Me.btnPesquisaEstoqueSaida.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaEstoqueSaida.StyleController = Me.LayoutControl1
        Me.btnPesquisaEstoqueSaida.TabIndex = 4
        Me.btnPesquisaEstoqueSaida.TabStop = False
        '
        'btnPesquisaEmpresaSaida
        '
        Me.btnPesquisaEmpresaSaida.Image = CType(resources.GetObject("btnPesquisaEmpresaSaida.Image"), System.Drawing.Image)
        Me.btnPesquisaEmpresaSaida.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaEmpresaSaida.Location = New System.Drawing.Point(379, 46)
        Me.btnPesquisaEmpresaSaida.Name = "btnPesquisaEmpresaSaida"
        Me.btnPesquisaEmpresaSaida.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaEmpresaSaida.StyleController = Me.LayoutControl1
        Me.btnPesquisaEmpresaSaida.TabIndex = 3
        Me.btnPesquisaEmpresaSaida.TabStop = False
        '
        'lblQuantidadeEstoqueAtual
        '
        Me.lblQuantidadeEstoqueAtual.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblQuantidadeEstoqueAtual.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeEstoqueAtual.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblQuantidadeEstoqueAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblQuantidadeEstoqueAtual.Location = New System.Drawing.Point(483, 111)
        Me.lblQuantidadeEstoqueAtual.Name = "lblQuantidadeEstoqueAtual"
        Me.lblQuantidadeEstoqueAtual.Size = New System.Drawing.Size(84, 20)
        Me.lblQuantidadeEstoqueAtual.StyleController = Me.LayoutControl1
        Me.lblQuantidadeEstoqueAtual.TabIndex = 72
        '
        'lblFator
        '
        Me.lblFator.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFator.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFator.Location = New System.Drawing.Point(417, 111)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(62, 20)
        Me.lblFator.StyleController = Me.LayoutControl1
        Me.lblFator.TabIndex = 71
        '
        'lblUndCompra
        '
        Me.lblUndCompra.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompra.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndCompra.Location = New System.Drawing.Point(663, 111)
        Me.lblUndCompra.Name = "lblUndCompra"
        Me.lblUndCompra.Size = New System.Drawing.Size(56, 20)
        Me.lblUndCompra.StyleController = Me.LayoutControl1
        Me.lblUndCompra.TabIndex = 70
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(107, 111)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(306, 20)
        Me.lblDescricaoProduto.StyleController = Me.LayoutControl1
        Me.lblDescricaoProduto.TabIndex = 68
        '
        'lblNumeroTranferenciaMercadoria
        '
        Me.lblNumeroTranferenciaMercadoria.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroTranferenciaMercadoria.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroTranferenciaMercadoria.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroTranferenciaMercadoria.Location = New System.Drawing.Point(5, 46)
        Me.lblNumeroTranferenciaMercadoria.Name = "lblNumeroTranferenciaMercadoria"
        Me.lblNumeroTranferenciaMercadoria.Size = New System.Drawing.Size(95, 20)
        Me.lblNumeroTranferenciaMercadoria.StyleController = Me.LayoutControl1
        Me.lblNumeroTranferenciaMercadoria.TabIndex = 62
        '
        'txtCodigoEstoqueEntrada
        '
        Me.txtCodigoEstoqueEntrada.EnterMoveNextControl = True
        Me.txtCodigoEstoqueEntrada.Location = New System.Drawing.Point(811, 30)
        Me.txtCodigoEstoqueEntrada.Name = "txtCodigoEstoqueEntrada"
        Me.txtCodigoEstoqueEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEstoqueEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEstoqueEntrada.Size = New System.Drawing.Size(150, 20)
        Me.txtCodigoEstoqueEntrada.StyleController = Me.LayoutControl1
        Me.txtCodigoEstoqueEntrada.TabIndex = 8
        Me.txtCodigoEstoqueEntrada.Visible = False
        '
        'grdControlProdutosTransferencia
        '
        Me.grdControlProdutosTransferencia.Location = New System.Drawing.Point(5, 245)
        Me.grdControlProdutosTransferencia.MainView = Me.grdViewProdutosTransferencia
        Me.grdControlProdutosTransferencia.Name = "grdControlProdutosTransferencia"
        Me.grdControlProdutosTransferencia.Size = New System.Drawing.Size(992, 309)
        Me.grdControlProdutosTransferencia.TabIndex = 14
        Me.grdControlProdutosTransferencia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosTransferencia})
        '
        'grdViewProdutosTransferencia
        '
        Me.grdViewProdutosTransferencia.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferencia.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosTransferencia.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferencia.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosTransferencia.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferencia.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosTransferencia.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferencia.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosTransferencia.GridControl = Me.grdControlProdutosTransferencia
        Me.grdViewProdutosTransferencia.Name = "grdViewProdutosTransferencia"
        Me.grdViewProdutosTransferencia.OptionsView.ShowGroupPanel = False
        '
        'btnAdicionarProdutoTranferencia
        '
        Me.btnAdicionarProdutoTranferencia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarProdutoTranferencia.Appearance.Options.UseFont = True
        Me.btnAdicionarProdutoTranferencia.Image = CType(resources.GetObject("btnAdicionarProdutoTranferencia.Image"), System.Drawing.Image)
        Me.btnAdicionarProdutoTranferencia.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionarProdutoTranferencia.Location = New System.Drawing.Point(965, 95)
        Me.btnAdicionarProdutoTranferencia.Name = "btnAdicionarProdutoTranferencia"
        Me.btnAdicionarProdutoTranferencia.Size = New System.Drawing.Size(32, 35)
        Me.btnAdicionarProdutoTranferencia.StyleController = Me.LayoutControl1
        Me.btnAdicionarProdutoTranferencia.TabIndex = 12
        '
        'txtCodigoEstoqueSaida
        '
        Me.txtCodigoEstoqueSaida.EnterMoveNextControl = True
        Me.txtCodigoEstoqueSaida.Location = New System.Drawing.Point(415, 30)
        Me.txtCodigoEstoqueSaida.Name = "txtCodigoEstoqueSaida"
        Me.txtCodigoEstoqueSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEstoqueSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEstoqueSaida.Size = New System.Drawing.Size(158, 20)
        Me.txtCodigoEstoqueSaida.StyleController = Me.LayoutControl1
        Me.txtCodigoEstoqueSaida.TabIndex = 4
        Me.txtCodigoEstoqueSaida.Visible = False
        '
        'txtCodigoLojaEntrada
        '
        Me.txtCodigoLojaEntrada.EnterMoveNextControl = True
        Me.txtCodigoLojaEntrada.Location = New System.Drawing.Point(613, 30)
        Me.txtCodigoLojaEntrada.Name = "txtCodigoLojaEntrada"
        Me.txtCodigoLojaEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoLojaEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoLojaEntrada.Size = New System.Drawing.Size(158, 20)
        Me.txtCodigoLojaEntrada.StyleController = Me.LayoutControl1
        Me.txtCodigoLojaEntrada.TabIndex = 6
        Me.txtCodigoLojaEntrada.Visible = False
        '
        'txtCodigoLojaSaida
        '
        Me.txtCodigoLojaSaida.EnterMoveNextControl = True
        Me.txtCodigoLojaSaida.Location = New System.Drawing.Point(218, 30)
        Me.txtCodigoLojaSaida.Name = "txtCodigoLojaSaida"
        Me.txtCodigoLojaSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoLojaSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoLojaSaida.Size = New System.Drawing.Size(157, 20)
        Me.txtCodigoLojaSaida.StyleController = Me.LayoutControl1
        Me.txtCodigoLojaSaida.TabIndex = 2
        Me.txtCodigoLojaSaida.Visible = False
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(5, 111)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Properties.MaxLength = 20
        Me.txtCodigoProduto.Size = New System.Drawing.Size(98, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl1
        Me.txtCodigoProduto.TabIndex = 9
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 151)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(818, 90)
        Me.txtObservacao.StyleController = Me.LayoutControl1
        Me.txtObservacao.TabIndex = 13
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'dtpDataTranferencia
        '
        Me.dtpDataTranferencia.EditValue = Nothing
        Me.dtpDataTranferencia.EnterMoveNextControl = True
        Me.dtpDataTranferencia.Location = New System.Drawing.Point(104, 46)
        Me.dtpDataTranferencia.Name = "dtpDataTranferencia"
        Me.dtpDataTranferencia.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDataTranferencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataTranferencia.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDataTranferencia.Properties.Appearance.Options.UseFont = True
        Me.dtpDataTranferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataTranferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataTranferencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataTranferencia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataTranferencia.Size = New System.Drawing.Size(110, 20)
        Me.dtpDataTranferencia.StyleController = Me.LayoutControl1
        Me.dtpDataTranferencia.TabIndex = 0
        '
        'layoutControlGroupTransferenciaMercadoria
        '
        Me.layoutControlGroupTransferenciaMercadoria.CustomizationFormText = "LayoutControlGroup1"
        Me.layoutControlGroupTransferenciaMercadoria.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupTransferenciaMercadoria.GroupBordersVisible = False
        Me.layoutControlGroupTransferenciaMercadoria.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.layoutControlGroupTransferenciaMercadoria.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupTransferenciaMercadoria.Name = "layoutControlGroupTransferenciaMercadoria"
        Me.layoutControlGroupTransferenciaMercadoria.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupTransferenciaMercadoria.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupTransferenciaMercadoria.Text = "TransferenciaMercadoria"
        Me.layoutControlGroupTransferenciaMercadoria.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Tranferência de Mercadoria"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem10, Me.LayoutControlItem25, Me.layoutControlItemtxtCodigoLojaSaida, Me.layoutControlItembtnPesquisaEmpresaSaida, Me.layoutControlItemtxtCodigoEstoqueSaida, Me.layoutControlItembtnPesquisaEstoqueSaida, Me.layoutControlItemtxtCodigoLojaEntrada, Me.layoutControlItembtnPesquisaEmpresaEntrada, Me.layoutControlItemtxtCodigoEstoqueEntrada, Me.layoutControlItembtnPesquisaEstoqueEntrega, Me.LayoutControlItem22, Me.LayoutControlItem13, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem26, Me.layoutControlItemtxtDescricaoEstoqueSaida, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.layoutControlItemtxtQuantidadeTransferencia, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup2.Text = "Tranferência de Mercadoria"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtObservacao
        Me.LayoutControlItem12.CustomizationFormText = "Observação"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 110)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(161, 36)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(822, 110)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Observação"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dtpDataTranferencia
        Me.LayoutControlItem10.CustomizationFormText = "Data Transferencia"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(99, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(114, 65)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Data Transferencia"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.lblNumeroTranferenciaMercadoria
        Me.LayoutControlItem25.CustomizationFormText = "Nº Transferência"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(99, 65)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Nº Transferência"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtCodigoLojaSaida
        '
        Me.layoutControlItemtxtCodigoLojaSaida.Control = Me.txtCodigoLojaSaida
        Me.layoutControlItemtxtCodigoLojaSaida.CustomizationFormText = "LayoutControlItem18"
        Me.layoutControlItemtxtCodigoLojaSaida.Location = New System.Drawing.Point(213, 0)
        Me.layoutControlItemtxtCodigoLojaSaida.MinSize = New System.Drawing.Size(1, 24)
        Me.layoutControlItemtxtCodigoLojaSaida.Name = "layoutControlItemtxtCodigoLojaSaida"
        Me.layoutControlItemtxtCodigoLojaSaida.Size = New System.Drawing.Size(161, 24)
        Me.layoutControlItemtxtCodigoLojaSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoLojaSaida.Text = "layoutControlItemtxtCodigoLojaSaida"
        Me.layoutControlItemtxtCodigoLojaSaida.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoLojaSaida.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoLojaSaida.TextVisible = False
        Me.layoutControlItemtxtCodigoLojaSaida.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItembtnPesquisaEmpresaSaida
        '
        Me.layoutControlItembtnPesquisaEmpresaSaida.Control = Me.btnPesquisaEmpresaSaida
        Me.layoutControlItembtnPesquisaEmpresaSaida.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlItembtnPesquisaEmpresaSaida.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisaEmpresaSaida.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlItembtnPesquisaEmpresaSaida.Location = New System.Drawing.Point(374, 0)
        Me.layoutControlItembtnPesquisaEmpresaSaida.MaxSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEmpresaSaida.MinSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEmpresaSaida.Name = "layoutControlItembtnPesquisaEmpresaSaida"
        Me.layoutControlItembtnPesquisaEmpresaSaida.Size = New System.Drawing.Size(36, 65)
        Me.layoutControlItembtnPesquisaEmpresaSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEmpresaSaida.Text = " "
        Me.layoutControlItembtnPesquisaEmpresaSaida.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEmpresaSaida.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtCodigoEstoqueSaida
        '
        Me.layoutControlItemtxtCodigoEstoqueSaida.Control = Me.txtCodigoEstoqueSaida
        Me.layoutControlItemtxtCodigoEstoqueSaida.CustomizationFormText = "LayoutControlItem19"
        Me.layoutControlItemtxtCodigoEstoqueSaida.Location = New System.Drawing.Point(410, 0)
        Me.layoutControlItemtxtCodigoEstoqueSaida.MinSize = New System.Drawing.Size(124, 24)
        Me.layoutControlItemtxtCodigoEstoqueSaida.Name = "layoutControlItemtxtCodigoEstoqueSaida"
        Me.layoutControlItemtxtCodigoEstoqueSaida.Size = New System.Drawing.Size(162, 24)
        Me.layoutControlItemtxtCodigoEstoqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoEstoqueSaida.Text = "layoutControlItemtxtCodigoEstoqueSaida"
        Me.layoutControlItemtxtCodigoEstoqueSaida.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoEstoqueSaida.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoEstoqueSaida.TextVisible = False
        Me.layoutControlItemtxtCodigoEstoqueSaida.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItembtnPesquisaEstoqueSaida
        '
        Me.layoutControlItembtnPesquisaEstoqueSaida.Control = Me.btnPesquisaEstoqueSaida
        Me.layoutControlItembtnPesquisaEstoqueSaida.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.layoutControlItembtnPesquisaEstoqueSaida.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisaEstoqueSaida.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlItembtnPesquisaEstoqueSaida.Location = New System.Drawing.Point(572, 0)
        Me.layoutControlItembtnPesquisaEstoqueSaida.MaxSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoqueSaida.MinSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoqueSaida.Name = "layoutControlItembtnPesquisaEstoqueSaida"
        Me.layoutControlItembtnPesquisaEstoqueSaida.Size = New System.Drawing.Size(36, 65)
        Me.layoutControlItembtnPesquisaEstoqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEstoqueSaida.Text = " "
        Me.layoutControlItembtnPesquisaEstoqueSaida.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEstoqueSaida.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtCodigoLojaEntrada
        '
        Me.layoutControlItemtxtCodigoLojaEntrada.Control = Me.txtCodigoLojaEntrada
        Me.layoutControlItemtxtCodigoLojaEntrada.CustomizationFormText = "LayoutControlItem20"
        Me.layoutControlItemtxtCodigoLojaEntrada.Location = New System.Drawing.Point(608, 0)
        Me.layoutControlItemtxtCodigoLojaEntrada.MinSize = New System.Drawing.Size(124, 24)
        Me.layoutControlItemtxtCodigoLojaEntrada.Name = "layoutControlItemtxtCodigoLojaEntrada"
        Me.layoutControlItemtxtCodigoLojaEntrada.Size = New System.Drawing.Size(162, 24)
        Me.layoutControlItemtxtCodigoLojaEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoLojaEntrada.Text = "layoutControlItemtxtCodigoLojaEntrada"
        Me.layoutControlItemtxtCodigoLojaEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoLojaEntrada.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoLojaEntrada.TextVisible = False
        Me.layoutControlItemtxtCodigoLojaEntrada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItembtnPesquisaEmpresaEntrada
        '
        Me.layoutControlItembtnPesquisaEmpresaEntrada.Control = Me.btnPesquisaEmpresaEntrada
        Me.layoutControlItembtnPesquisaEmpresaEntrada.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutControlItembtnPesquisaEmpresaEntrada.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisaEmpresaEntrada.Location = New System.Drawing.Point(770, 0)
        Me.layoutControlItembtnPesquisaEmpresaEntrada.MaxSize = New System.Drawing.Size(36, 43)
        Me.layoutControlItembtnPesquisaEmpresaEntrada.MinSize = New System.Drawing.Size(36, 43)
        Me.layoutControlItembtnPesquisaEmpresaEntrada.Name = "layoutControlItembtnPesquisaEmpresaEntrada"
        Me.layoutControlItembtnPesquisaEmpresaEntrada.Size = New System.Drawing.Size(36, 65)
        Me.layoutControlItembtnPesquisaEmpresaEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEmpresaEntrada.Text = " "
        Me.layoutControlItembtnPesquisaEmpresaEntrada.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEmpresaEntrada.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtCodigoEstoqueEntrada
        '
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Control = Me.txtCodigoEstoqueEntrada
        Me.layoutControlItemtxtCodigoEstoqueEntrada.CustomizationFormText = "LayoutControlItem21"
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Location = New System.Drawing.Point(806, 0)
        Me.layoutControlItemtxtCodigoEstoqueEntrada.MinSize = New System.Drawing.Size(124, 24)
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Name = "layoutControlItemtxtCodigoEstoqueEntrada"
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Size = New System.Drawing.Size(154, 24)
        Me.layoutControlItemtxtCodigoEstoqueEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Text = "layoutControlItemtxtCodigoEstoqueEntrada"
        Me.layoutControlItemtxtCodigoEstoqueEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoEstoqueEntrada.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoEstoqueEntrada.TextVisible = False
        Me.layoutControlItemtxtCodigoEstoqueEntrada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItembtnPesquisaEstoqueEntrega
        '
        Me.layoutControlItembtnPesquisaEstoqueEntrega.Control = Me.btnPesquisaEstoqueEntrega
        Me.layoutControlItembtnPesquisaEstoqueEntrega.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisaEstoqueEntrega.Location = New System.Drawing.Point(960, 0)
        Me.layoutControlItembtnPesquisaEstoqueEntrega.MaxSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoqueEntrega.MinSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoqueEntrega.Name = "layoutControlItembtnPesquisaEstoqueEntrega"
        Me.layoutControlItembtnPesquisaEstoqueEntrega.Size = New System.Drawing.Size(36, 65)
        Me.layoutControlItembtnPesquisaEstoqueEntrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEstoqueEntrega.Text = " "
        Me.layoutControlItembtnPesquisaEstoqueEntrega.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEstoqueEntrega.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnAdicionarProdutoTranferencia
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(960, 65)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(36, 39)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(36, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = " "
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblUndCompra
        Me.LayoutControlItem13.CustomizationFormText = "Tipo Qtd."
        Me.LayoutControlItem13.Location = New System.Drawing.Point(658, 65)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(60, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Und"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblDescricaoProduto
        Me.LayoutControlItem2.CustomizationFormText = "Descrição"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(102, 65)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(4, 33)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(310, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Descrição"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtCodigoProduto
        Me.LayoutControlItem4.CustomizationFormText = "Cód. (F2 - Cons.)"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 65)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Cód. (F2 - Cons.)"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlProdutosTransferencia
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(996, 313)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtDescricaoLojaSaida
        Me.LayoutControlItem26.CustomizationFormText = "Empr. Saída (F2 - Cons.)"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(213, 24)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(161, 41)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Empr. Saída (F2 - Cons.)"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtDescricaoEstoqueSaida
        '
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Control = Me.txtDescricaoEstoqueSaida
        Me.layoutControlItemtxtDescricaoEstoqueSaida.CustomizationFormText = "Est. Saída (F2 - Cons.)"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Location = New System.Drawing.Point(410, 24)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.MinSize = New System.Drawing.Size(154, 41)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Name = "layoutControlItemtxtDescricaoEstoqueSaida"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Size = New System.Drawing.Size(162, 41)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Text = "Est. Saída (F2 - Cons.)"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDescricaoEstoqueSaida.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtDescricaoLojaEntrada
        Me.LayoutControlItem27.CustomizationFormText = "Empr. Entrada (F2 - Cons.)"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(608, 24)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(162, 41)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Empr. Entrada (F2 - Cons.)"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtDescricaoEstoqueEntrada
        Me.LayoutControlItem28.CustomizationFormText = "Est. Entrada (F2 - Cons.)"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(806, 24)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(154, 41)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Est. Entrada (F2 - Cons.)"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(146, 13)
        '
        'layoutControlItemtxtQuantidadeTransferencia
        '
        Me.layoutControlItemtxtQuantidadeTransferencia.Control = Me.txtQtdVenda
        Me.layoutControlItemtxtQuantidadeTransferencia.CustomizationFormText = "Quantidade"
        Me.layoutControlItemtxtQuantidadeTransferencia.Location = New System.Drawing.Point(718, 65)
        Me.layoutControlItemtxtQuantidadeTransferencia.MaxSize = New System.Drawing.Size(90, 40)
        Me.layoutControlItemtxtQuantidadeTransferencia.MinSize = New System.Drawing.Size(90, 40)
        Me.layoutControlItemtxtQuantidadeTransferencia.Name = "layoutControlItemtxtQuantidadeTransferencia"
        Me.layoutControlItemtxtQuantidadeTransferencia.Size = New System.Drawing.Size(90, 40)
        Me.layoutControlItemtxtQuantidadeTransferencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQuantidadeTransferencia.Text = "Qtd.Venda"
        Me.layoutControlItemtxtQuantidadeTransferencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtQuantidadeTransferencia.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblFator
        Me.LayoutControlItem14.CustomizationFormText = "Fator"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(412, 65)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(66, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(66, 33)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(66, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Fator"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblQuantidadeEstoqueAtual
        Me.LayoutControlItem15.CustomizationFormText = "Qtd. Est. Atual"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(478, 65)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(88, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(88, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(88, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Estoque"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtQtdCompra
        Me.LayoutControlItem5.CustomizationFormText = "Qtd.Compra"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(566, 65)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(92, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Qtd.Compra"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblUndVenda
        Me.LayoutControlItem9.CustomizationFormText = "Und"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(808, 65)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(42, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(42, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(42, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Und"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblTotalQtd
        Me.LayoutControlItem11.CustomizationFormText = "Total"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(850, 65)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Total"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmbListagem
        Me.LayoutControlItem3.CustomizationFormText = "Modo de Visualização"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(822, 105)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(174, 110)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(174, 110)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(174, 110)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Modo de Visualização"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(146, 13)
        '
        'aba_transferenciaPendentes
        '
        Me.aba_transferenciaPendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_transferenciaPendentes.Appearance.Header.Options.UseFont = True
        Me.aba_transferenciaPendentes.Controls.Add(Me.LayoutControl2)
        Me.aba_transferenciaPendentes.Image = CType(resources.GetObject("aba_transferenciaPendentes.Image"), System.Drawing.Image)
        Me.aba_transferenciaPendentes.Name = "aba_transferenciaPendentes"
        Me.aba_transferenciaPendentes.Size = New System.Drawing.Size(1002, 559)
        Me.aba_transferenciaPendentes.Text = "Transferência Pendentes"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutosTransferenciaPendenteSelecionada)
        Me.LayoutControl2.Controls.Add(Me.grdControlTransferenciasPendentes)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl2.TabIndex = 25
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutosTransferenciaPendenteSelecionada
        '
        Me.grdControlProdutosTransferenciaPendenteSelecionada.Location = New System.Drawing.Point(5, 304)
        Me.grdControlProdutosTransferenciaPendenteSelecionada.MainView = Me.grdViewProdutosTransferenciaPendenteSelecionada
        Me.grdControlProdutosTransferenciaPendenteSelecionada.Name = "grdControlProdutosTransferenciaPendenteSelecionada"
        Me.grdControlProdutosTransferenciaPendenteSelecionada.Size = New System.Drawing.Size(992, 250)
        Me.grdControlProdutosTransferenciaPendenteSelecionada.TabIndex = 16
        Me.grdControlProdutosTransferenciaPendenteSelecionada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosTransferenciaPendenteSelecionada, Me.GridView2})
        '
        'grdViewProdutosTransferenciaPendenteSelecionada
        '
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosTransferenciaPendenteSelecionada.GridControl = Me.grdControlProdutosTransferenciaPendenteSelecionada
        Me.grdViewProdutosTransferenciaPendenteSelecionada.Name = "grdViewProdutosTransferenciaPendenteSelecionada"
        Me.grdViewProdutosTransferenciaPendenteSelecionada.OptionsView.ShowGroupPanel = False
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grdControlProdutosTransferenciaPendenteSelecionada
        Me.GridView2.Name = "GridView2"
        '
        'grdControlTransferenciasPendentes
        '
        Me.grdControlTransferenciasPendentes.Location = New System.Drawing.Point(5, 30)
        Me.grdControlTransferenciasPendentes.MainView = Me.grdViewTransferenciasPendentes
        Me.grdControlTransferenciasPendentes.Name = "grdControlTransferenciasPendentes"
        Me.grdControlTransferenciasPendentes.Size = New System.Drawing.Size(992, 239)
        Me.grdControlTransferenciasPendentes.TabIndex = 15
        Me.grdControlTransferenciasPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTransferenciasPendentes, Me.GridView1})
        '
        'grdViewTransferenciasPendentes
        '
        Me.grdViewTransferenciasPendentes.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasPendentes.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewTransferenciasPendentes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasPendentes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewTransferenciasPendentes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasPendentes.Appearance.Row.Options.UseFont = True
        Me.grdViewTransferenciasPendentes.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasPendentes.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewTransferenciasPendentes.GridControl = Me.grdControlTransferenciasPendentes
        Me.grdViewTransferenciasPendentes.Name = "grdViewTransferenciasPendentes"
        Me.grdViewTransferenciasPendentes.OptionsView.ShowGroupPanel = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grdControlTransferenciasPendentes
        Me.GridView1.Name = "GridView1"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup4.CustomizationFormText = "Lista de Produtos da Transferência Selecionada"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1002, 285)
        Me.LayoutControlGroup4.Text = "Lista de Produtos da Transferência Selecionada"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.grdControlProdutosTransferenciaPendenteSelecionada
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(996, 254)
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup5.CustomizationFormText = "Lista de Transferência Pendentes"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 274)
        Me.LayoutControlGroup5.Text = "Lista de Transferência Pendentes"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.grdControlTransferenciasPendentes
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(996, 243)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        '
        'aba_solicitacacoesPendentes
        '
        Me.aba_solicitacacoesPendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_solicitacacoesPendentes.Appearance.Header.Options.UseFont = True
        Me.aba_solicitacacoesPendentes.Controls.Add(Me.LayoutControl4)
        Me.aba_solicitacacoesPendentes.Image = CType(resources.GetObject("aba_solicitacacoesPendentes.Image"), System.Drawing.Image)
        Me.aba_solicitacacoesPendentes.Name = "aba_solicitacacoesPendentes"
        Me.aba_solicitacacoesPendentes.Size = New System.Drawing.Size(1002, 559)
        Me.aba_solicitacacoesPendentes.Text = "Solicitações Pendentes"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutosSolicitacoesRealizadas)
        Me.LayoutControl4.Controls.Add(Me.grdControlSolicitacoesRealizadas)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.Root = Me.LayoutControlGroup1
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlProdutosSolicitacoesRealizadas
        '
        Me.grdControlProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 291)
        Me.grdControlProdutosSolicitacoesRealizadas.MainView = Me.grdViewProdutosSolicitacoesRealizadas
        Me.grdControlProdutosSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacoesRealizadas.Name = "grdControlProdutosSolicitacoesRealizadas"
        Me.grdControlProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 263)
        Me.grdControlProdutosSolicitacoesRealizadas.TabIndex = 5
        Me.grdControlProdutosSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacoesRealizadas})
        '
        'grdViewProdutosSolicitacoesRealizadas
        '
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.GridControl = Me.grdControlProdutosSolicitacoesRealizadas
        Me.grdViewProdutosSolicitacoesRealizadas.Name = "grdViewProdutosSolicitacoesRealizadas"
        '
        'grdControlSolicitacoesRealizadas
        '
        Me.grdControlSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 30)
        Me.grdControlSolicitacoesRealizadas.MainView = Me.grdViewSolicitacoesRealizadas
        Me.grdControlSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesRealizadas.Name = "grdControlSolicitacoesRealizadas"
        Me.grdControlSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 226)
        Me.grdControlSolicitacoesRealizadas.TabIndex = 4
        Me.grdControlSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesRealizadas})
        '
        'grdViewSolicitacoesRealizadas
        '
        Me.grdViewSolicitacoesRealizadas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.GridControl = Me.grdControlSolicitacoesRealizadas
        Me.grdViewSolicitacoesRealizadas.Name = "grdViewSolicitacoesRealizadas"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgSolicitacoesPendentes, Me.lcgListaProdutosSolicitacoesPendentes})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcgSolicitacoesPendentes
        '
        Me.lcgSolicitacoesPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgSolicitacoesPendentes.AppearanceGroup.Options.UseFont = True
        Me.lcgSolicitacoesPendentes.CaptionImage = CType(resources.GetObject("lcgSolicitacoesPendentes.CaptionImage"), System.Drawing.Image)
        Me.lcgSolicitacoesPendentes.CustomizationFormText = "Solicitações Pendentes"
        Me.lcgSolicitacoesPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.lcgSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lcgSolicitacoesPendentes.Name = "lcgSolicitacoesPendentes"
        Me.lcgSolicitacoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgSolicitacoesPendentes.Size = New System.Drawing.Size(1002, 261)
        Me.lcgSolicitacoesPendentes.Text = "Solicitações Pendentes"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.grdControlSolicitacoesRealizadas
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(996, 230)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'lcgListaProdutosSolicitacoesPendentes
        '
        Me.lcgListaProdutosSolicitacoesPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgListaProdutosSolicitacoesPendentes.AppearanceGroup.Options.UseFont = True
        Me.lcgListaProdutosSolicitacoesPendentes.CaptionImage = CType(resources.GetObject("lcgListaProdutosSolicitacoesPendentes.CaptionImage"), System.Drawing.Image)
        Me.lcgListaProdutosSolicitacoesPendentes.CustomizationFormText = "Produtos Soliticitações Pendentes"
        Me.lcgListaProdutosSolicitacoesPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8})
        Me.lcgListaProdutosSolicitacoesPendentes.Location = New System.Drawing.Point(0, 261)
        Me.lcgListaProdutosSolicitacoesPendentes.Name = "lcgListaProdutosSolicitacoesPendentes"
        Me.lcgListaProdutosSolicitacoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgListaProdutosSolicitacoesPendentes.Size = New System.Drawing.Size(1002, 298)
        Me.lcgListaProdutosSolicitacoesPendentes.Text = "Produtos Soliticitações Pendentes"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.grdControlProdutosSolicitacoesRealizadas
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(996, 267)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'aba_Favorito
        '
        Me.aba_Favorito.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Favorito.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_Favorito.Controls.Add(Me.LayoutControl5)
        Me.aba_Favorito.Image = CType(resources.GetObject("aba_Favorito.Image"), System.Drawing.Image)
        Me.aba_Favorito.Name = "aba_Favorito"
        Me.aba_Favorito.Size = New System.Drawing.Size(1002, 559)
        Me.aba_Favorito.Text = "Favoritos"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.grdControlProdutosFavoritos)
        Me.LayoutControl5.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl5.Controls.Add(Me.btnGravaFavorito)
        Me.LayoutControl5.Controls.Add(Me.txtTituloFavorito)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl5.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl5.Root = Me.LayoutControlGroup6
        Me.LayoutControl5.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl5.TabIndex = 0
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlProdutosFavoritos
        '
        Me.grdControlProdutosFavoritos.Location = New System.Drawing.Point(2, 325)
        Me.grdControlProdutosFavoritos.MainView = Me.grdViewProdutosFavoritos
        Me.grdControlProdutosFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosFavoritos.Name = "grdControlProdutosFavoritos"
        Me.grdControlProdutosFavoritos.Size = New System.Drawing.Size(998, 232)
        Me.grdControlProdutosFavoritos.TabIndex = 7
        Me.grdControlProdutosFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosFavoritos})
        '
        'grdViewProdutosFavoritos
        '
        Me.grdViewProdutosFavoritos.GridControl = Me.grdControlProdutosFavoritos
        Me.grdViewProdutosFavoritos.Name = "grdViewProdutosFavoritos"
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Location = New System.Drawing.Point(2, 60)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(998, 245)
        Me.grdControlFavoritos.TabIndex = 6
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        '
        'btnGravaFavorito
        '
        Me.btnGravaFavorito.Image = CType(resources.GetObject("btnGravaFavorito.Image"), System.Drawing.Image)
        Me.btnGravaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaFavorito.Location = New System.Drawing.Point(960, 2)
        Me.btnGravaFavorito.Name = "btnGravaFavorito"
        Me.btnGravaFavorito.Size = New System.Drawing.Size(40, 38)
        Me.btnGravaFavorito.TabIndex = 5
        Me.btnGravaFavorito.Text = "SimpleButton1"
        '
        'txtTituloFavorito
        '
        Me.txtTituloFavorito.Location = New System.Drawing.Point(2, 18)
        Me.txtTituloFavorito.MenuManager = Me.RibbonControl1
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloFavorito.Properties.Appearance.Options.UseFont = True
        Me.txtTituloFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloFavorito.Size = New System.Drawing.Size(954, 20)
        Me.txtTituloFavorito.TabIndex = 4
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtTituloFavorito
        Me.LayoutControlItem6.CustomizationFormText = "Tírulo"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(958, 42)
        Me.LayoutControlItem6.Text = "Título"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(490, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.btnGravaFavorito
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(958, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(44, 42)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.grdControlFavoritos
        Me.LayoutControlItem17.CustomizationFormText = "Listagem de Favoritos (Delete = Exclui Favorito Duplo Click ou Enter=Carrega Fav" & _
            "orito)"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(1002, 265)
        Me.LayoutControlItem17.Text = "Listagem de Favoritos (Delete = Exclui Favorito Duplo Click ou Enter=Carrega Fav" & _
            "orito)"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(490, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.grdControlProdutosFavoritos
        Me.LayoutControlItem18.CustomizationFormText = "Listagem de Produtos (Delete= Exclui Favoritos)"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 307)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1002, 252)
        Me.LayoutControlItem18.Text = "Listagem de Produtos (Delete= Exclui Favoritos)"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(490, 13)
        '
        'aba_transferenciasRealizadas
        '
        Me.aba_transferenciasRealizadas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_transferenciasRealizadas.Appearance.Header.Options.UseFont = True
        Me.aba_transferenciasRealizadas.Controls.Add(Me.LayoutControl3)
        Me.aba_transferenciasRealizadas.Image = CType(resources.GetObject("aba_transferenciasRealizadas.Image"), System.Drawing.Image)
        Me.aba_transferenciasRealizadas.Name = "aba_transferenciasRealizadas"
        Me.aba_transferenciasRealizadas.Size = New System.Drawing.Size(1002, 559)
        Me.aba_transferenciasRealizadas.Text = "Transferências Realizadas"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.grdControlTransferenciasRealizadas)
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosTransferenciasRealizadas)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.Root = Me.layoutControlGroupTransferenciasRealizadas
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlTransferenciasRealizadas
        '
        Me.grdControlTransferenciasRealizadas.Location = New System.Drawing.Point(3, 28)
        Me.grdControlTransferenciasRealizadas.MainView = Me.grdViewTransferenciasRealizadas
        Me.grdControlTransferenciasRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlTransferenciasRealizadas.Name = "grdControlTransferenciasRealizadas"
        Me.grdControlTransferenciasRealizadas.Size = New System.Drawing.Size(996, 245)
        Me.grdControlTransferenciasRealizadas.TabIndex = 17
        Me.grdControlTransferenciasRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTransferenciasRealizadas})
        '
        'grdViewTransferenciasRealizadas
        '
        Me.grdViewTransferenciasRealizadas.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasRealizadas.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewTransferenciasRealizadas.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasRealizadas.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewTransferenciasRealizadas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasRealizadas.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewTransferenciasRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewTransferenciasRealizadas.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewTransferenciasRealizadas.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewTransferenciasRealizadas.GridControl = Me.grdControlTransferenciasRealizadas
        Me.grdViewTransferenciasRealizadas.Name = "grdViewTransferenciasRealizadas"
        Me.grdViewTransferenciasRealizadas.OptionsView.ShowGroupPanel = False
        '
        'grdControlProdutosTransferenciasRealizadas
        '
        Me.grdControlProdutosTransferenciasRealizadas.Location = New System.Drawing.Point(5, 306)
        Me.grdControlProdutosTransferenciasRealizadas.MainView = Me.grdViewProdutosTransferenciasRealizadas
        Me.grdControlProdutosTransferenciasRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosTransferenciasRealizadas.Name = "grdControlProdutosTransferenciasRealizadas"
        Me.grdControlProdutosTransferenciasRealizadas.Size = New System.Drawing.Size(992, 248)
        Me.grdControlProdutosTransferenciasRealizadas.TabIndex = 18
        Me.grdControlProdutosTransferenciasRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosTransferenciasRealizadas})
        '
        'grdViewProdutosTransferenciasRealizadas
        '
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.GroupPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.GroupPanel.Options.UseFont = True
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosTransferenciasRealizadas.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosTransferenciasRealizadas.GridControl = Me.grdControlProdutosTransferenciasRealizadas
        Me.grdViewProdutosTransferenciasRealizadas.Name = "grdViewProdutosTransferenciasRealizadas"
        Me.grdViewProdutosTransferenciasRealizadas.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupTransferenciasRealizadas
        '
        Me.layoutControlGroupTransferenciasRealizadas.CustomizationFormText = "layoutControlGroupTransferenciasRealizadas"
        Me.layoutControlGroupTransferenciasRealizadas.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupTransferenciasRealizadas.GroupBordersVisible = False
        Me.layoutControlGroupTransferenciasRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupgrdTransferenciasRealizadas, Me.layoutControlGroupProdutosTransferenciasRealizadas})
        Me.layoutControlGroupTransferenciasRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupTransferenciasRealizadas.Name = "layoutControlGroupTransferenciasRealizadas"
        Me.layoutControlGroupTransferenciasRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupTransferenciasRealizadas.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupTransferenciasRealizadas.Text = "layoutControlGroupTransferenciasRealizadas"
        Me.layoutControlGroupTransferenciasRealizadas.TextVisible = False
        '
        'layoutControlGroupgrdTransferenciasRealizadas
        '
        Me.layoutControlGroupgrdTransferenciasRealizadas.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupgrdTransferenciasRealizadas.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupgrdTransferenciasRealizadas.CaptionImage = CType(resources.GetObject("layoutControlGroupgrdTransferenciasRealizadas.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupgrdTransferenciasRealizadas.CustomizationFormText = "Transferências Realizadas"
        Me.layoutControlGroupgrdTransferenciasRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlTransferenciasRealizadas})
        Me.layoutControlGroupgrdTransferenciasRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupgrdTransferenciasRealizadas.Name = "layoutControlGroupgrdTransferenciasRealizadas"
        Me.layoutControlGroupgrdTransferenciasRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupgrdTransferenciasRealizadas.Size = New System.Drawing.Size(1002, 276)
        Me.layoutControlGroupgrdTransferenciasRealizadas.Text = "Transferências Realizadas"
        '
        'layoutControlItemgrdControlTransferenciasRealizadas
        '
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Control = Me.grdControlTransferenciasRealizadas
        Me.layoutControlItemgrdControlTransferenciasRealizadas.CustomizationFormText = "layoutControlItemgrdControlTransferenciasRealizadas"
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Name = "layoutControlItemgrdControlTransferenciasRealizadas"
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Size = New System.Drawing.Size(996, 245)
        Me.layoutControlItemgrdControlTransferenciasRealizadas.Text = "layoutControlItemgrdControlTransferenciasRealizadas"
        Me.layoutControlItemgrdControlTransferenciasRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlTransferenciasRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdControlTransferenciasRealizadas.TextVisible = False
        '
        'layoutControlGroupProdutosTransferenciasRealizadas
        '
        Me.layoutControlGroupProdutosTransferenciasRealizadas.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupProdutosTransferenciasRealizadas.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupProdutosTransferenciasRealizadas.CaptionImage = CType(resources.GetObject("layoutControlGroupProdutosTransferenciasRealizadas.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupProdutosTransferenciasRealizadas.CustomizationFormText = "Produtos Transferências Realizadas"
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas})
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Location = New System.Drawing.Point(0, 276)
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Name = "layoutControlGroupProdutosTransferenciasRealizadas"
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Size = New System.Drawing.Size(1002, 283)
        Me.layoutControlGroupProdutosTransferenciasRealizadas.Text = "Produtos Transferências Realizadas"
        '
        'layoutControlItemgrdControlProdutosTransferenciasRealizadas
        '
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.Control = Me.grdControlProdutosTransferenciasRealizadas
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.CustomizationFormText = "layoutControlItemgrdControlProdutosTransferenciasRealizadas"
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.Name = "layoutControlItemgrdControlProdutosTransferenciasRealizadas"
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.Size = New System.Drawing.Size(996, 252)
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.Text = "layoutControlItemgrdControlProdutosTransferenciasRealizadas"
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas.TextVisible = False
        '
        'frm_transferencia_estoque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.TabControlTranferencia)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_transferencia_estoque"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Mercadoria"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlTranferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlTranferencia.ResumeLayout(False)
        Me.aba_tranferencia.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbListagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoLojaEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoLojaSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoLojaEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoLojaSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataTranferencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataTranferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupTransferenciaMercadoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoLojaSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEmpresaSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoLojaEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEmpresaEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoEstoqueEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEstoqueEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQuantidadeTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_transferenciaPendentes.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutosTransferenciaPendenteSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosTransferenciaPendenteSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTransferenciasPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTransferenciasPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_solicitacacoesPendentes.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgListaProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_Favorito.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_transferenciasRealizadas.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupgrdTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosTransferenciasRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
