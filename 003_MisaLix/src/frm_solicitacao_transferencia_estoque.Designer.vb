Partial Class frm_solicitacao_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_solicitacao_transferencia_estoque))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.rcSolicitacaoTransferencia = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgFinalizarSolicitacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcSolicitacaoTransferencia = New DevExpress.XtraLayout.LayoutControl()
        Me.TabControlSolicitacaoTransferencia = New DevExpress.XtraTab.XtraTabControl()
        Me.tab_SolicitacaoTransferencia = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.optAgrupamento = New DevExpress.XtraEditors.RadioGroup()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.lblUnidadeVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidadeCompra = New DevExpress.XtraEditors.LabelControl()
        Me.btnPesquisaSetorEstoque = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisarLoja = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQuantidade = New DevExpress.XtraEditors.TextEdit()
        Me.txtLojaTransferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoLoja = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoSetorEstoqueSolicitacao = New DevExpress.XtraEditors.TextEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.btnGravarProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroSolicitacaoTransferencia = New DevExpress.XtraEditors.LabelControl()
        Me.lblFator = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDataSolicitacao = New DevExpress.XtraEditors.DateEdit()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlProdutosSolicitacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutosSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgCamposSolicitacaoTransferencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoLoja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoLoja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstoqueAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBotaoGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQuantidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPesquisaLoja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPesquisaSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tab_SolicitacaoTransferenciaPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgListaSolicitacaoPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgListaProdutosSolicitacaoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaProdutosSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_SolicitacaoFavoritos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravarFavoritos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tab_SolicitacaoTransferenciaRealizadas = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgListaSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgProdutosSolicitacaoRealizada = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaProdutosSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgTabControlSolicitacaoTransferencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTabSolicitacaoTransferencia = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rcSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcSolicitacaoTransferencia.SuspendLayout()
        CType(Me.TabControlSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlSolicitacaoTransferencia.SuspendLayout()
        Me.tab_SolicitacaoTransferencia.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLojaTransferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoLoja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoSetorEstoqueSolicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataSolicitacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataSolicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCamposSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoqueAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBotaoGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQuantidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPesquisaLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPesquisaSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_SolicitacaoTransferenciaPendentes.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgListaSolicitacaoPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgListaProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_SolicitacaoFavoritos.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_SolicitacaoTransferenciaRealizadas.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgListaSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgProdutosSolicitacaoRealizada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTabControlSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'rcSolicitacaoTransferencia
        '
        Me.rcSolicitacaoTransferencia.ExpandCollapseItem.Id = 0
        Me.rcSolicitacaoTransferencia.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcSolicitacaoTransferencia.ExpandCollapseItem, Me.bsiGw, Me.btnNovo, Me.btnFinalizarSolicitacao, Me.btnExcluir, Me.btnVoltar, Me.btnImprimir, Me.lblEmpresa})
        Me.rcSolicitacaoTransferencia.Location = New System.Drawing.Point(0, 0)
        Me.rcSolicitacaoTransferencia.MaxItemId = 8
        Me.rcSolicitacaoTransferencia.Name = "rcSolicitacaoTransferencia"
        Me.rcSolicitacaoTransferencia.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.rcSolicitacaoTransferencia.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcSolicitacaoTransferencia.ShowCategoryInCaption = False
        Me.rcSolicitacaoTransferencia.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcSolicitacaoTransferencia.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcSolicitacaoTransferencia.ShowToolbarCustomizeItem = False
        Me.rcSolicitacaoTransferencia.Size = New System.Drawing.Size(1008, 115)
        Me.rcSolicitacaoTransferencia.StatusBar = Me.RibbonStatusBar1
        Me.rcSolicitacaoTransferencia.Toolbar.ShowCustomizeItem = False
        Me.rcSolicitacaoTransferencia.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 1
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnFinalizarSolicitacao
        '
        Me.btnFinalizarSolicitacao.Caption = "Finalizar Solicitação (F5)"
        Me.btnFinalizarSolicitacao.Glyph = CType(resources.GetObject("btnFinalizarSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnFinalizarSolicitacao.Id = 3
        Me.btnFinalizarSolicitacao.LargeGlyph = CType(resources.GetObject("btnFinalizarSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarSolicitacao.Name = "btnFinalizarSolicitacao"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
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
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 6
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.rpgFinalizarSolicitacao, Me.rpgExcluir, Me.rpgImprimir, Me.rpgVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpgNovo
        '
        Me.rpgNovo.AllowTextClipping = False
        Me.rpgNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpgNovo.Name = "rpgNovo"
        Me.rpgNovo.ShowCaptionButton = False
        '
        'rpgFinalizarSolicitacao
        '
        Me.rpgFinalizarSolicitacao.AllowTextClipping = False
        Me.rpgFinalizarSolicitacao.ItemLinks.Add(Me.btnFinalizarSolicitacao)
        Me.rpgFinalizarSolicitacao.Name = "rpgFinalizarSolicitacao"
        Me.rpgFinalizarSolicitacao.ShowCaptionButton = False
        '
        'rpgExcluir
        '
        Me.rpgExcluir.AllowTextClipping = False
        Me.rpgExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpgExcluir.Name = "rpgExcluir"
        Me.rpgExcluir.ShowCaptionButton = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        Me.rpgImprimir.Visible = False
        '
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsiGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 588)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcSolicitacaoTransferencia
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcSolicitacaoTransferencia
        '
        Me.lcSolicitacaoTransferencia.AllowCustomizationMenu = False
        Me.lcSolicitacaoTransferencia.Controls.Add(Me.TabControlSolicitacaoTransferencia)
        Me.lcSolicitacaoTransferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcSolicitacaoTransferencia.Location = New System.Drawing.Point(0, 115)
        Me.lcSolicitacaoTransferencia.Name = "lcSolicitacaoTransferencia"
        Me.lcSolicitacaoTransferencia.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(592, 319, 250, 350)
        Me.lcSolicitacaoTransferencia.OptionsFocus.EnableAutoTabOrder = False
        Me.lcSolicitacaoTransferencia.Root = Me.lcgTabControlSolicitacaoTransferencia
        Me.lcSolicitacaoTransferencia.Size = New System.Drawing.Size(1008, 473)
        Me.lcSolicitacaoTransferencia.TabIndex = 2
        Me.lcSolicitacaoTransferencia.Text = "LayoutControl1"
        '
        'TabControlSolicitacaoTransferencia
        '
        Me.TabControlSolicitacaoTransferencia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlSolicitacaoTransferencia.Appearance.Options.UseFont = True
        Me.TabControlSolicitacaoTransferencia.Location = New System.Drawing.Point(2, 2)
        Me.TabControlSolicitacaoTransferencia.Name = "TabControlSolicitacaoTransferencia"
        Me.TabControlSolicitacaoTransferencia.SelectedTabPage = Me.tab_SolicitacaoTransferencia
        Me.TabControlSolicitacaoTransferencia.Size = New System.Drawing.Size(1004, 469)
        Me.TabControlSolicitacaoTransferencia.TabIndex = 3
        Me.TabControlSolicitacaoTransferencia.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tab_SolicitacaoTransferencia, Me.tab_SolicitacaoTransferenciaPendentes, Me.aba_SolicitacaoFavoritos, Me.tab_SolicitacaoTransferenciaRealizadas})
        '
        'tab_SolicitacaoTransferencia
        '
        Me.tab_SolicitacaoTransferencia.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_SolicitacaoTransferencia.Appearance.Header.Options.UseFont = True
        Me.tab_SolicitacaoTransferencia.Controls.Add(Me.LayoutControl1)
        Me.tab_SolicitacaoTransferencia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_SolicitacaoTransferencia.Image = CType(resources.GetObject("tab_SolicitacaoTransferencia.Image"), System.Drawing.Image)
        Me.tab_SolicitacaoTransferencia.Name = "tab_SolicitacaoTransferencia"
        Me.tab_SolicitacaoTransferencia.Size = New System.Drawing.Size(998, 438)
        Me.tab_SolicitacaoTransferencia.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.optAgrupamento)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeVenda)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeCompra)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisarLoja)
        Me.LayoutControl1.Controls.Add(Me.txtQuantidade)
        Me.LayoutControl1.Controls.Add(Me.txtLojaTransferencia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoLoja)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoSetorEstoqueSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.btnGravarProduto)
        Me.LayoutControl1.Controls.Add(Me.lblEstoqueAtual)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroSolicitacaoTransferencia)
        Me.LayoutControl1.Controls.Add(Me.lblFator)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.dtpDataSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutosSolicitacao)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(602, 367, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'optAgrupamento
        '
        Me.optAgrupamento.Location = New System.Drawing.Point(828, 161)
        Me.optAgrupamento.MenuManager = Me.rcSolicitacaoTransferencia
        Me.optAgrupamento.Name = "optAgrupamento"
        Me.optAgrupamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAgrupamento.Properties.Appearance.Options.UseFont = True
        Me.optAgrupamento.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SubGrupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo e SubGrupo")})
        Me.optAgrupamento.Size = New System.Drawing.Size(165, 90)
        Me.optAgrupamento.StyleController = Me.LayoutControl1
        Me.optAgrupamento.TabIndex = 22
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(503, 120)
        Me.txtQtdCompra.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Size = New System.Drawing.Size(120, 20)
        Me.txtQtdCompra.StyleController = Me.LayoutControl1
        Me.txtQtdCompra.TabIndex = 14
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(666, 120)
        Me.txtQtdVenda.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdVenda.Size = New System.Drawing.Size(120, 20)
        Me.txtQtdVenda.StyleController = Me.LayoutControl1
        Me.txtQtdVenda.TabIndex = 16
        '
        'lblUnidadeVenda
        '
        Me.lblUnidadeVenda.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUnidadeVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUnidadeVenda.Location = New System.Drawing.Point(790, 120)
        Me.lblUnidadeVenda.Name = "lblUnidadeVenda"
        Me.lblUnidadeVenda.Size = New System.Drawing.Size(35, 20)
        Me.lblUnidadeVenda.StyleController = Me.LayoutControl1
        Me.lblUnidadeVenda.TabIndex = 17
        '
        'lblUnidadeCompra
        '
        Me.lblUnidadeCompra.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUnidadeCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeCompra.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUnidadeCompra.Location = New System.Drawing.Point(627, 120)
        Me.lblUnidadeCompra.Name = "lblUnidadeCompra"
        Me.lblUnidadeCompra.Size = New System.Drawing.Size(35, 20)
        Me.lblUnidadeCompra.StyleController = Me.LayoutControl1
        Me.lblUnidadeCompra.TabIndex = 15
        '
        'btnPesquisaSetorEstoque
        '
        Me.btnPesquisaSetorEstoque.Image = CType(resources.GetObject("btnPesquisaSetorEstoque.Image"), System.Drawing.Image)
        Me.btnPesquisaSetorEstoque.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaSetorEstoque.Location = New System.Drawing.Point(961, 80)
        Me.btnPesquisaSetorEstoque.Name = "btnPesquisaSetorEstoque"
        Me.btnPesquisaSetorEstoque.Size = New System.Drawing.Size(32, 20)
        Me.btnPesquisaSetorEstoque.StyleController = Me.LayoutControl1
        Me.btnPesquisaSetorEstoque.TabIndex = 7
        Me.btnPesquisaSetorEstoque.TabStop = False
        '
        'btnPesquisarLoja
        '
        Me.btnPesquisarLoja.Image = CType(resources.GetObject("btnPesquisarLoja.Image"), System.Drawing.Image)
        Me.btnPesquisarLoja.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisarLoja.Location = New System.Drawing.Point(776, 80)
        Me.btnPesquisarLoja.Name = "btnPesquisarLoja"
        Me.btnPesquisarLoja.Size = New System.Drawing.Size(32, 20)
        Me.btnPesquisarLoja.StyleController = Me.LayoutControl1
        Me.btnPesquisarLoja.TabIndex = 4
        Me.btnPesquisarLoja.TabStop = False
        '
        'txtQuantidade
        '
        Me.txtQuantidade.Enabled = False
        Me.txtQuantidade.Location = New System.Drawing.Point(829, 120)
        Me.txtQuantidade.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtQuantidade.Name = "txtQuantidade"
        Me.txtQuantidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidade.Properties.Appearance.Options.UseFont = True
        Me.txtQuantidade.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidade.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQuantidade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidade.Size = New System.Drawing.Size(120, 20)
        Me.txtQuantidade.StyleController = Me.LayoutControl1
        Me.txtQuantidade.TabIndex = 18
        '
        'txtLojaTransferencia
        '
        Me.txtLojaTransferencia.EnterMoveNextControl = True
        Me.txtLojaTransferencia.Location = New System.Drawing.Point(213, 80)
        Me.txtLojaTransferencia.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtLojaTransferencia.Name = "txtLojaTransferencia"
        Me.txtLojaTransferencia.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtLojaTransferencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLojaTransferencia.Properties.Appearance.Options.UseBackColor = True
        Me.txtLojaTransferencia.Properties.Appearance.Options.UseFont = True
        Me.txtLojaTransferencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLojaTransferencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtLojaTransferencia.Properties.ReadOnly = True
        Me.txtLojaTransferencia.Size = New System.Drawing.Size(559, 20)
        Me.txtLojaTransferencia.StyleController = Me.LayoutControl1
        Me.txtLojaTransferencia.TabIndex = 3
        '
        'txtCodigoLoja
        '
        Me.txtCodigoLoja.EnterMoveNextControl = True
        Me.txtCodigoLoja.Location = New System.Drawing.Point(213, 40)
        Me.txtCodigoLoja.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtCodigoLoja.Name = "txtCodigoLoja"
        Me.txtCodigoLoja.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoLoja.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoLoja.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoLoja.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoLoja.Properties.ReadOnly = True
        Me.txtCodigoLoja.Size = New System.Drawing.Size(595, 20)
        Me.txtCodigoLoja.StyleController = Me.LayoutControl1
        Me.txtCodigoLoja.TabIndex = 2
        '
        'txtCodigoSetorEstoque
        '
        Me.txtCodigoSetorEstoque.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoque.Location = New System.Drawing.Point(812, 40)
        Me.txtCodigoSetorEstoque.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtCodigoSetorEstoque.Name = "txtCodigoSetorEstoque"
        Me.txtCodigoSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoque.Properties.ReadOnly = True
        Me.txtCodigoSetorEstoque.Size = New System.Drawing.Size(181, 20)
        Me.txtCodigoSetorEstoque.StyleController = Me.LayoutControl1
        Me.txtCodigoSetorEstoque.TabIndex = 5
        '
        'txtDescricaoSetorEstoqueSolicitacao
        '
        Me.txtDescricaoSetorEstoqueSolicitacao.EnterMoveNextControl = True
        Me.txtDescricaoSetorEstoqueSolicitacao.Location = New System.Drawing.Point(812, 80)
        Me.txtDescricaoSetorEstoqueSolicitacao.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtDescricaoSetorEstoqueSolicitacao.Name = "txtDescricaoSetorEstoqueSolicitacao"
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoqueSolicitacao.Properties.ReadOnly = True
        Me.txtDescricaoSetorEstoqueSolicitacao.Size = New System.Drawing.Size(145, 20)
        Me.txtDescricaoSetorEstoqueSolicitacao.StyleController = Me.LayoutControl1
        Me.txtDescricaoSetorEstoqueSolicitacao.TabIndex = 6
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 161)
        Me.txtObservacao.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Size = New System.Drawing.Size(819, 90)
        Me.txtObservacao.StyleController = Me.LayoutControl1
        Me.txtObservacao.TabIndex = 20
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'btnGravarProduto
        '
        Me.btnGravarProduto.Image = CType(resources.GetObject("btnGravarProduto.Image"), System.Drawing.Image)
        Me.btnGravarProduto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarProduto.Location = New System.Drawing.Point(953, 104)
        Me.btnGravarProduto.Name = "btnGravarProduto"
        Me.btnGravarProduto.Size = New System.Drawing.Size(40, 35)
        Me.btnGravarProduto.StyleController = Me.LayoutControl1
        Me.btnGravarProduto.TabIndex = 19
        Me.btnGravarProduto.TabStop = False
        '
        'lblEstoqueAtual
        '
        Me.lblEstoqueAtual.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblEstoqueAtual.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoqueAtual.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblEstoqueAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEstoqueAtual.Location = New System.Drawing.Point(379, 120)
        Me.lblEstoqueAtual.Name = "lblEstoqueAtual"
        Me.lblEstoqueAtual.Size = New System.Drawing.Size(120, 20)
        Me.lblEstoqueAtual.StyleController = Me.LayoutControl1
        Me.lblEstoqueAtual.TabIndex = 13
        '
        'lblNumeroSolicitacaoTransferencia
        '
        Me.lblNumeroSolicitacaoTransferencia.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroSolicitacaoTransferencia.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroSolicitacaoTransferencia.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroSolicitacaoTransferencia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNumeroSolicitacaoTransferencia.Location = New System.Drawing.Point(5, 40)
        Me.lblNumeroSolicitacaoTransferencia.Name = "lblNumeroSolicitacaoTransferencia"
        Me.lblNumeroSolicitacaoTransferencia.Size = New System.Drawing.Size(80, 20)
        Me.lblNumeroSolicitacaoTransferencia.StyleController = Me.LayoutControl1
        Me.lblNumeroSolicitacaoTransferencia.TabIndex = 0
        '
        'lblFator
        '
        Me.lblFator.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFator.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFator.Location = New System.Drawing.Point(305, 120)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(70, 20)
        Me.lblFator.StyleController = Me.LayoutControl1
        Me.lblFator.TabIndex = 10
        Me.lblFator.Text = " "
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(99, 120)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(202, 20)
        Me.lblDescricaoProduto.StyleController = Me.LayoutControl1
        Me.lblDescricaoProduto.TabIndex = 9
        Me.lblDescricaoProduto.Text = " "
        '
        'dtpDataSolicitacao
        '
        Me.dtpDataSolicitacao.EditValue = Nothing
        Me.dtpDataSolicitacao.EnterMoveNextControl = True
        Me.dtpDataSolicitacao.Location = New System.Drawing.Point(89, 40)
        Me.dtpDataSolicitacao.MenuManager = Me.rcSolicitacaoTransferencia
        Me.dtpDataSolicitacao.Name = "dtpDataSolicitacao"
        Me.dtpDataSolicitacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataSolicitacao.Properties.Appearance.Options.UseFont = True
        Me.dtpDataSolicitacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataSolicitacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataSolicitacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataSolicitacao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataSolicitacao.Size = New System.Drawing.Size(120, 20)
        Me.dtpDataSolicitacao.StyleController = Me.LayoutControl1
        Me.dtpDataSolicitacao.TabIndex = 1
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(5, 120)
        Me.txtCodigoProduto.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(90, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl1
        Me.txtCodigoProduto.TabIndex = 8
        '
        'grdControlProdutosSolicitacao
        '
        Me.grdControlProdutosSolicitacao.Location = New System.Drawing.Point(2, 258)
        Me.grdControlProdutosSolicitacao.MainView = Me.grdViewProdutosSolicitacao
        Me.grdControlProdutosSolicitacao.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlProdutosSolicitacao.Name = "grdControlProdutosSolicitacao"
        Me.grdControlProdutosSolicitacao.Size = New System.Drawing.Size(994, 178)
        Me.grdControlProdutosSolicitacao.TabIndex = 21
        Me.grdControlProdutosSolicitacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacao})
        '
        'grdViewProdutosSolicitacao
        '
        Me.grdViewProdutosSolicitacao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.GridControl = Me.grdControlProdutosSolicitacao
        Me.grdViewProdutosSolicitacao.Name = "grdViewProdutosSolicitacao"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciProdutosSolicitacao, Me.lcgCamposSolicitacaoTransferencia})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciProdutosSolicitacao
        '
        Me.lciProdutosSolicitacao.Control = Me.grdControlProdutosSolicitacao
        Me.lciProdutosSolicitacao.CustomizationFormText = "lciProdutosSolicitacao"
        Me.lciProdutosSolicitacao.Location = New System.Drawing.Point(0, 256)
        Me.lciProdutosSolicitacao.Name = "lciProdutosSolicitacao"
        Me.lciProdutosSolicitacao.Size = New System.Drawing.Size(998, 182)
        Me.lciProdutosSolicitacao.Text = "Produtos"
        Me.lciProdutosSolicitacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProdutosSolicitacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciProdutosSolicitacao.TextToControlDistance = 0
        Me.lciProdutosSolicitacao.TextVisible = False
        '
        'lcgCamposSolicitacaoTransferencia
        '
        Me.lcgCamposSolicitacaoTransferencia.CustomizationFormText = "lcgCamposSolicitacaoTransferencia"
        Me.lcgCamposSolicitacaoTransferencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciObservacao, Me.lciSetorEstoque, Me.lciCodigoSetorEstoque, Me.lciCodigoLoja, Me.lciDescricaoLoja, Me.LayoutControlItem7, Me.LayoutControlItem11, Me.lciCodigoProduto, Me.lciDescricaoProduto, Me.lciFator, Me.lciEstoqueAtual, Me.lciBotaoGravar, Me.lciQuantidade, Me.lciPesquisaLoja, Me.lciPesquisaSetorEstoque, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem10})
        Me.lcgCamposSolicitacaoTransferencia.Location = New System.Drawing.Point(0, 0)
        Me.lcgCamposSolicitacaoTransferencia.Name = "lcgCamposSolicitacaoTransferencia"
        Me.lcgCamposSolicitacaoTransferencia.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCamposSolicitacaoTransferencia.Size = New System.Drawing.Size(998, 256)
        Me.lcgCamposSolicitacaoTransferencia.Text = "Solicitação"
        '
        'lciObservacao
        '
        Me.lciObservacao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObservacao.AppearanceItemCaption.Options.UseFont = True
        Me.lciObservacao.Control = Me.txtObservacao
        Me.lciObservacao.CustomizationFormText = "Observação"
        Me.lciObservacao.Location = New System.Drawing.Point(0, 121)
        Me.lciObservacao.MaxSize = New System.Drawing.Size(0, 110)
        Me.lciObservacao.MinSize = New System.Drawing.Size(147, 110)
        Me.lciObservacao.Name = "lciObservacao"
        Me.lciObservacao.Size = New System.Drawing.Size(823, 110)
        Me.lciObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObservacao.Text = "Observação"
        Me.lciObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObservacao.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciSetorEstoque
        '
        Me.lciSetorEstoque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSetorEstoque.AppearanceItemCaption.Options.UseFont = True
        Me.lciSetorEstoque.Control = Me.txtDescricaoSetorEstoqueSolicitacao
        Me.lciSetorEstoque.CustomizationFormText = "lciSetorEstoque"
        Me.lciSetorEstoque.Location = New System.Drawing.Point(807, 40)
        Me.lciSetorEstoque.Name = "lciSetorEstoque"
        Me.lciSetorEstoque.Size = New System.Drawing.Size(149, 40)
        Me.lciSetorEstoque.Text = "Setor Estoque Solicitação"
        Me.lciSetorEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorEstoque.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciCodigoSetorEstoque
        '
        Me.lciCodigoSetorEstoque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoSetorEstoque.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoSetorEstoque.Control = Me.txtCodigoSetorEstoque
        Me.lciCodigoSetorEstoque.CustomizationFormText = "lciCodigoSetorEstoque"
        Me.lciCodigoSetorEstoque.Location = New System.Drawing.Point(807, 0)
        Me.lciCodigoSetorEstoque.Name = "lciCodigoSetorEstoque"
        Me.lciCodigoSetorEstoque.Size = New System.Drawing.Size(185, 40)
        Me.lciCodigoSetorEstoque.Text = "Código Setor Estoque"
        Me.lciCodigoSetorEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoSetorEstoque.TextSize = New System.Drawing.Size(143, 13)
        Me.lciCodigoSetorEstoque.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciCodigoLoja
        '
        Me.lciCodigoLoja.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoLoja.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoLoja.Control = Me.txtCodigoLoja
        Me.lciCodigoLoja.CustomizationFormText = "lciCodigoLoja"
        Me.lciCodigoLoja.Location = New System.Drawing.Point(208, 0)
        Me.lciCodigoLoja.Name = "lciCodigoLoja"
        Me.lciCodigoLoja.Size = New System.Drawing.Size(599, 40)
        Me.lciCodigoLoja.Text = "Código Loja"
        Me.lciCodigoLoja.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoLoja.TextSize = New System.Drawing.Size(143, 13)
        Me.lciCodigoLoja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciDescricaoLoja
        '
        Me.lciDescricaoLoja.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescricaoLoja.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescricaoLoja.Control = Me.txtLojaTransferencia
        Me.lciDescricaoLoja.CustomizationFormText = "lciDescricaoLoja"
        Me.lciDescricaoLoja.Location = New System.Drawing.Point(208, 40)
        Me.lciDescricaoLoja.Name = "lciDescricaoLoja"
        Me.lciDescricaoLoja.Size = New System.Drawing.Size(563, 40)
        Me.lciDescricaoLoja.Text = "Loja"
        Me.lciDescricaoLoja.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoLoja.TextSize = New System.Drawing.Size(143, 13)
        Me.lciDescricaoLoja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.dtpDataSolicitacao
        Me.LayoutControlItem7.CustomizationFormText = "Data Solicitação"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(84, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(124, 80)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Data Solicitação"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.lblNumeroSolicitacaoTransferencia
        Me.LayoutControlItem11.CustomizationFormText = "Nº Solicitação"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(84, 80)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Nº Solicitação"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciCodigoProduto
        '
        Me.lciCodigoProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoProduto.Control = Me.txtCodigoProduto
        Me.lciCodigoProduto.CustomizationFormText = "Código"
        Me.lciCodigoProduto.Location = New System.Drawing.Point(0, 80)
        Me.lciCodigoProduto.MaxSize = New System.Drawing.Size(94, 40)
        Me.lciCodigoProduto.MinSize = New System.Drawing.Size(94, 40)
        Me.lciCodigoProduto.Name = "lciCodigoProduto"
        Me.lciCodigoProduto.Size = New System.Drawing.Size(94, 41)
        Me.lciCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoProduto.Text = "Código"
        Me.lciCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoProduto.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciDescricaoProduto
        '
        Me.lciDescricaoProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescricaoProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.lciDescricaoProduto.CustomizationFormText = "Descrição Produto"
        Me.lciDescricaoProduto.Location = New System.Drawing.Point(94, 80)
        Me.lciDescricaoProduto.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciDescricaoProduto.MinSize = New System.Drawing.Size(144, 40)
        Me.lciDescricaoProduto.Name = "lciDescricaoProduto"
        Me.lciDescricaoProduto.Size = New System.Drawing.Size(206, 41)
        Me.lciDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoProduto.Text = "Descrição Produto"
        Me.lciDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoProduto.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciFator
        '
        Me.lciFator.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFator.AppearanceItemCaption.Options.UseFont = True
        Me.lciFator.Control = Me.lblFator
        Me.lciFator.CustomizationFormText = "Fator"
        Me.lciFator.Location = New System.Drawing.Point(300, 80)
        Me.lciFator.MaxSize = New System.Drawing.Size(74, 40)
        Me.lciFator.MinSize = New System.Drawing.Size(74, 40)
        Me.lciFator.Name = "lciFator"
        Me.lciFator.Size = New System.Drawing.Size(74, 41)
        Me.lciFator.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFator.Text = "Fator"
        Me.lciFator.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFator.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciEstoqueAtual
        '
        Me.lciEstoqueAtual.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEstoqueAtual.AppearanceItemCaption.Options.UseFont = True
        Me.lciEstoqueAtual.Control = Me.lblEstoqueAtual
        Me.lciEstoqueAtual.CustomizationFormText = "Estoque"
        Me.lciEstoqueAtual.Location = New System.Drawing.Point(374, 80)
        Me.lciEstoqueAtual.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciEstoqueAtual.MinSize = New System.Drawing.Size(124, 40)
        Me.lciEstoqueAtual.Name = "lciEstoqueAtual"
        Me.lciEstoqueAtual.Size = New System.Drawing.Size(124, 41)
        Me.lciEstoqueAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoqueAtual.Text = "Estoque"
        Me.lciEstoqueAtual.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstoqueAtual.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciBotaoGravar
        '
        Me.lciBotaoGravar.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciBotaoGravar.AppearanceItemCaption.Options.UseFont = True
        Me.lciBotaoGravar.Control = Me.btnGravarProduto
        Me.lciBotaoGravar.CustomizationFormText = " "
        Me.lciBotaoGravar.Location = New System.Drawing.Point(948, 80)
        Me.lciBotaoGravar.MaxSize = New System.Drawing.Size(44, 39)
        Me.lciBotaoGravar.MinSize = New System.Drawing.Size(44, 39)
        Me.lciBotaoGravar.Name = "lciBotaoGravar"
        Me.lciBotaoGravar.Size = New System.Drawing.Size(44, 41)
        Me.lciBotaoGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBotaoGravar.Text = " "
        Me.lciBotaoGravar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBotaoGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBotaoGravar.TextToControlDistance = 0
        Me.lciBotaoGravar.TextVisible = False
        '
        'lciQuantidade
        '
        Me.lciQuantidade.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQuantidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciQuantidade.Control = Me.txtQuantidade
        Me.lciQuantidade.CustomizationFormText = "Quantidade"
        Me.lciQuantidade.Location = New System.Drawing.Point(824, 80)
        Me.lciQuantidade.MaxSize = New System.Drawing.Size(124, 41)
        Me.lciQuantidade.MinSize = New System.Drawing.Size(124, 41)
        Me.lciQuantidade.Name = "lciQuantidade"
        Me.lciQuantidade.Size = New System.Drawing.Size(124, 41)
        Me.lciQuantidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQuantidade.Text = "Quantidade"
        Me.lciQuantidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQuantidade.TextSize = New System.Drawing.Size(143, 13)
        '
        'lciPesquisaLoja
        '
        Me.lciPesquisaLoja.Control = Me.btnPesquisarLoja
        Me.lciPesquisaLoja.CustomizationFormText = " "
        Me.lciPesquisaLoja.Location = New System.Drawing.Point(771, 40)
        Me.lciPesquisaLoja.MaxSize = New System.Drawing.Size(36, 40)
        Me.lciPesquisaLoja.MinSize = New System.Drawing.Size(36, 40)
        Me.lciPesquisaLoja.Name = "lciPesquisaLoja"
        Me.lciPesquisaLoja.Size = New System.Drawing.Size(36, 40)
        Me.lciPesquisaLoja.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPesquisaLoja.Text = " "
        Me.lciPesquisaLoja.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPesquisaLoja.TextSize = New System.Drawing.Size(143, 13)
        Me.lciPesquisaLoja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciPesquisaSetorEstoque
        '
        Me.lciPesquisaSetorEstoque.Control = Me.btnPesquisaSetorEstoque
        Me.lciPesquisaSetorEstoque.CustomizationFormText = " "
        Me.lciPesquisaSetorEstoque.Location = New System.Drawing.Point(956, 40)
        Me.lciPesquisaSetorEstoque.MaxSize = New System.Drawing.Size(36, 40)
        Me.lciPesquisaSetorEstoque.MinSize = New System.Drawing.Size(36, 40)
        Me.lciPesquisaSetorEstoque.Name = "lciPesquisaSetorEstoque"
        Me.lciPesquisaSetorEstoque.Size = New System.Drawing.Size(36, 40)
        Me.lciPesquisaSetorEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPesquisaSetorEstoque.Text = " "
        Me.lciPesquisaSetorEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPesquisaSetorEstoque.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.lblUnidadeVenda
        Me.LayoutControlItem2.CustomizationFormText = "Und."
        Me.LayoutControlItem2.Location = New System.Drawing.Point(785, 80)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(39, 41)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Und."
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtQtdVenda
        Me.LayoutControlItem3.CustomizationFormText = "Qtd. Venda"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(661, 80)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 41)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Qtd. Venda"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.lblUnidadeCompra
        Me.LayoutControlItem1.CustomizationFormText = "Und."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(622, 80)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(39, 41)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Und."
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.txtQtdCompra
        Me.LayoutControlItem4.CustomizationFormText = "Qtd. Compra"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(498, 80)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(124, 41)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Qtd. Compra"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(143, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.optAgrupamento
        Me.LayoutControlItem10.CustomizationFormText = "Modo de Visualização"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(823, 121)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(169, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(169, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(169, 110)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Modo de Visualização"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(143, 13)
        '
        'tab_SolicitacaoTransferenciaPendentes
        '
        Me.tab_SolicitacaoTransferenciaPendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_SolicitacaoTransferenciaPendentes.Appearance.Header.Options.UseFont = True
        Me.tab_SolicitacaoTransferenciaPendentes.Controls.Add(Me.LayoutControl2)
        Me.tab_SolicitacaoTransferenciaPendentes.Image = CType(resources.GetObject("tab_SolicitacaoTransferenciaPendentes.Image"), System.Drawing.Image)
        Me.tab_SolicitacaoTransferenciaPendentes.Name = "tab_SolicitacaoTransferenciaPendentes"
        Me.tab_SolicitacaoTransferenciaPendentes.Size = New System.Drawing.Size(998, 438)
        Me.tab_SolicitacaoTransferenciaPendentes.Text = "Solicitacações Pendentes"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutosSolicitacoesPendentes)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlSolicitacoesPendentes
        '
        Me.grdControlSolicitacoesPendentes.Location = New System.Drawing.Point(5, 30)
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Size = New System.Drawing.Size(988, 184)
        Me.grdControlSolicitacoesPendentes.TabIndex = 18
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        '
        'grdViewSolicitacoesPendentes
        '
        Me.grdViewSolicitacoesPendentes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.Row.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        '
        'grdControlProdutosSolicitacoesPendentes
        '
        Me.grdControlProdutosSolicitacoesPendentes.Location = New System.Drawing.Point(5, 249)
        Me.grdControlProdutosSolicitacoesPendentes.MainView = Me.grdViewProdutosSolicitacoesPendentes
        Me.grdControlProdutosSolicitacoesPendentes.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlProdutosSolicitacoesPendentes.Name = "grdControlProdutosSolicitacoesPendentes"
        Me.grdControlProdutosSolicitacoesPendentes.Size = New System.Drawing.Size(988, 184)
        Me.grdControlProdutosSolicitacoesPendentes.TabIndex = 19
        Me.grdControlProdutosSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacoesPendentes})
        '
        'grdViewProdutosSolicitacoesPendentes
        '
        Me.grdViewProdutosSolicitacoesPendentes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesPendentes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesPendentes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesPendentes.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesPendentes.GridControl = Me.grdControlProdutosSolicitacoesPendentes
        Me.grdViewProdutosSolicitacoesPendentes.Name = "grdViewProdutosSolicitacoesPendentes"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgListaSolicitacaoPendentes, Me.lcgListaProdutosSolicitacaoPendente})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'lcgListaSolicitacaoPendentes
        '
        Me.lcgListaSolicitacaoPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgListaSolicitacaoPendentes.AppearanceGroup.Options.UseFont = True
        Me.lcgListaSolicitacaoPendentes.CaptionImage = CType(resources.GetObject("lcgListaSolicitacaoPendentes.CaptionImage"), System.Drawing.Image)
        Me.lcgListaSolicitacaoPendentes.CustomizationFormText = "Solicitações Pendentes"
        Me.lcgListaSolicitacaoPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaSolicitacoesPendentes})
        Me.lcgListaSolicitacaoPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lcgListaSolicitacaoPendentes.Name = "lcgListaSolicitacaoPendentes"
        Me.lcgListaSolicitacaoPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgListaSolicitacaoPendentes.Size = New System.Drawing.Size(998, 219)
        Me.lcgListaSolicitacaoPendentes.Text = "Solicitações Pendentes"
        '
        'lciListaSolicitacoesPendentes
        '
        Me.lciListaSolicitacoesPendentes.Control = Me.grdControlSolicitacoesPendentes
        Me.lciListaSolicitacoesPendentes.CustomizationFormText = "Solicitações Pendentes"
        Me.lciListaSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lciListaSolicitacoesPendentes.Name = "lciListaSolicitacoesPendentes"
        Me.lciListaSolicitacoesPendentes.Size = New System.Drawing.Size(992, 188)
        Me.lciListaSolicitacoesPendentes.Text = "Solicitações Pendentes"
        Me.lciListaSolicitacoesPendentes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaSolicitacoesPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaSolicitacoesPendentes.TextToControlDistance = 0
        Me.lciListaSolicitacoesPendentes.TextVisible = False
        '
        'lcgListaProdutosSolicitacaoPendente
        '
        Me.lcgListaProdutosSolicitacaoPendente.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgListaProdutosSolicitacaoPendente.AppearanceGroup.Options.UseFont = True
        Me.lcgListaProdutosSolicitacaoPendente.CaptionImage = CType(resources.GetObject("lcgListaProdutosSolicitacaoPendente.CaptionImage"), System.Drawing.Image)
        Me.lcgListaProdutosSolicitacaoPendente.CustomizationFormText = "Solicitacação Pendente"
        Me.lcgListaProdutosSolicitacaoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaProdutosSolicitacoesPendentes})
        Me.lcgListaProdutosSolicitacaoPendente.Location = New System.Drawing.Point(0, 219)
        Me.lcgListaProdutosSolicitacaoPendente.Name = "lcgListaProdutosSolicitacaoPendente"
        Me.lcgListaProdutosSolicitacaoPendente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgListaProdutosSolicitacaoPendente.Size = New System.Drawing.Size(998, 219)
        Me.lcgListaProdutosSolicitacaoPendente.Text = "Solicitacação Pendente"
        '
        'lciListaProdutosSolicitacoesPendentes
        '
        Me.lciListaProdutosSolicitacoesPendentes.Control = Me.grdControlProdutosSolicitacoesPendentes
        Me.lciListaProdutosSolicitacoesPendentes.CustomizationFormText = "Produtos Solicitações Pendentes"
        Me.lciListaProdutosSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.lciListaProdutosSolicitacoesPendentes.Name = "lciListaProdutosSolicitacoesPendentes"
        Me.lciListaProdutosSolicitacoesPendentes.Size = New System.Drawing.Size(992, 188)
        Me.lciListaProdutosSolicitacoesPendentes.Text = "Produtos Solicitações Pendentes"
        Me.lciListaProdutosSolicitacoesPendentes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaProdutosSolicitacoesPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaProdutosSolicitacoesPendentes.TextToControlDistance = 0
        Me.lciListaProdutosSolicitacoesPendentes.TextVisible = False
        '
        'aba_SolicitacaoFavoritos
        '
        Me.aba_SolicitacaoFavoritos.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_SolicitacaoFavoritos.Appearance.Header.Options.UseFont = True
        Me.aba_SolicitacaoFavoritos.Controls.Add(Me.LayoutControl4)
        Me.aba_SolicitacaoFavoritos.Image = CType(resources.GetObject("aba_SolicitacaoFavoritos.Image"), System.Drawing.Image)
        Me.aba_SolicitacaoFavoritos.Name = "aba_SolicitacaoFavoritos"
        Me.aba_SolicitacaoFavoritos.Size = New System.Drawing.Size(998, 438)
        Me.aba_SolicitacaoFavoritos.Text = "Favoritos"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.btnGravarFavoritos)
        Me.LayoutControl4.Controls.Add(Me.txtTitulo)
        Me.LayoutControl4.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutosFavoritos)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'btnGravarFavoritos
        '
        Me.btnGravarFavoritos.Image = CType(resources.GetObject("btnGravarFavoritos.Image"), System.Drawing.Image)
        Me.btnGravarFavoritos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarFavoritos.Location = New System.Drawing.Point(961, 46)
        Me.btnGravarFavoritos.Name = "btnGravarFavoritos"
        Me.btnGravarFavoritos.Size = New System.Drawing.Size(32, 20)
        Me.btnGravarFavoritos.StyleController = Me.LayoutControl4
        Me.btnGravarFavoritos.TabIndex = 7
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New System.Drawing.Point(5, 46)
        Me.txtTitulo.MenuManager = Me.rcSolicitacaoTransferencia
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitulo.Properties.Appearance.Options.UseFont = True
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTitulo.Size = New System.Drawing.Size(952, 20)
        Me.txtTitulo.StyleController = Me.LayoutControl4
        Me.txtTitulo.TabIndex = 6
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Location = New System.Drawing.Point(2, 89)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(994, 159)
        Me.grdControlFavoritos.TabIndex = 5
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewFavoritos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewFavoritos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewFavoritos.Appearance.Row.Options.UseFont = True
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        '
        'grdControlProdutosFavoritos
        '
        Me.grdControlProdutosFavoritos.Location = New System.Drawing.Point(2, 268)
        Me.grdControlProdutosFavoritos.MainView = Me.grdViewProdutosFavoritos
        Me.grdControlProdutosFavoritos.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlProdutosFavoritos.Name = "grdControlProdutosFavoritos"
        Me.grdControlProdutosFavoritos.Size = New System.Drawing.Size(994, 168)
        Me.grdControlProdutosFavoritos.TabIndex = 4
        Me.grdControlProdutosFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosFavoritos})
        '
        'grdViewProdutosFavoritos
        '
        Me.grdViewProdutosFavoritos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosFavoritos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosFavoritos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosFavoritos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosFavoritos.GridControl = Me.grdControlProdutosFavoritos
        Me.grdViewProdutosFavoritos.Name = "grdViewProdutosFavoritos"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlGroup5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.grdControlProdutosFavoritos
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(998, 188)
        Me.LayoutControlItem5.Text = "Lista de Produtos do Favoritos"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(171, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.grdControlFavoritos
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(998, 179)
        Me.LayoutControlItem6.Text = "Lista de Favoritos"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(171, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.CaptionImage = CType(resources.GetObject("LayoutControlGroup5.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup5.CustomizationFormText = "Favoritos"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem8})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(998, 71)
        Me.LayoutControlGroup5.Text = "Favoritos"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnGravarFavoritos
        Me.LayoutControlItem9.CustomizationFormText = " "
        Me.LayoutControlItem9.Location = New System.Drawing.Point(956, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = " "
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(171, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.txtTitulo
        Me.LayoutControlItem8.CustomizationFormText = "Titulo"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(956, 40)
        Me.LayoutControlItem8.Text = "Titulo"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(171, 13)
        '
        'tab_SolicitacaoTransferenciaRealizadas
        '
        Me.tab_SolicitacaoTransferenciaRealizadas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_SolicitacaoTransferenciaRealizadas.Appearance.Header.Options.UseFont = True
        Me.tab_SolicitacaoTransferenciaRealizadas.Controls.Add(Me.LayoutControl3)
        Me.tab_SolicitacaoTransferenciaRealizadas.Image = CType(resources.GetObject("tab_SolicitacaoTransferenciaRealizadas.Image"), System.Drawing.Image)
        Me.tab_SolicitacaoTransferenciaRealizadas.Name = "tab_SolicitacaoTransferenciaRealizadas"
        Me.tab_SolicitacaoTransferenciaRealizadas.Size = New System.Drawing.Size(998, 438)
        Me.tab_SolicitacaoTransferenciaRealizadas.Text = "Solicitações Realizadas"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlSolicitacoesRealizadas)
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosSolicitacoesRealizadas)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlSolicitacoesRealizadas
        '
        Me.grdControlSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 30)
        Me.grdControlSolicitacoesRealizadas.MainView = Me.grdViewSolicitacoesRealizadas
        Me.grdControlSolicitacoesRealizadas.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlSolicitacoesRealizadas.Name = "grdControlSolicitacoesRealizadas"
        Me.grdControlSolicitacoesRealizadas.Size = New System.Drawing.Size(988, 184)
        Me.grdControlSolicitacoesRealizadas.TabIndex = 20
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
        'grdControlProdutosSolicitacoesRealizadas
        '
        Me.grdControlProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 249)
        Me.grdControlProdutosSolicitacoesRealizadas.MainView = Me.grdViewProdutosSolicitacoesRealizadas
        Me.grdControlProdutosSolicitacoesRealizadas.MenuManager = Me.rcSolicitacaoTransferencia
        Me.grdControlProdutosSolicitacoesRealizadas.Name = "grdControlProdutosSolicitacoesRealizadas"
        Me.grdControlProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(988, 184)
        Me.grdControlProdutosSolicitacoesRealizadas.TabIndex = 21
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
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgListaSolicitacoesRealizadas, Me.lcgProdutosSolicitacaoRealizada})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(998, 438)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'lcgListaSolicitacoesRealizadas
        '
        Me.lcgListaSolicitacoesRealizadas.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgListaSolicitacoesRealizadas.AppearanceGroup.Options.UseFont = True
        Me.lcgListaSolicitacoesRealizadas.CaptionImage = CType(resources.GetObject("lcgListaSolicitacoesRealizadas.CaptionImage"), System.Drawing.Image)
        Me.lcgListaSolicitacoesRealizadas.CustomizationFormText = "Solicitações Realizadas"
        Me.lcgListaSolicitacoesRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSolicitacoesRealizadas})
        Me.lcgListaSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.lcgListaSolicitacoesRealizadas.Name = "lcgListaSolicitacoesRealizadas"
        Me.lcgListaSolicitacoesRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgListaSolicitacoesRealizadas.Size = New System.Drawing.Size(998, 219)
        Me.lcgListaSolicitacoesRealizadas.Text = "Solicitações Realizadas ( Del = Cancela Solicitação)"
        '
        'lciSolicitacoesRealizadas
        '
        Me.lciSolicitacoesRealizadas.Control = Me.grdControlSolicitacoesRealizadas
        Me.lciSolicitacoesRealizadas.CustomizationFormText = "Solicitações Realizadas"
        Me.lciSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.lciSolicitacoesRealizadas.Name = "lciSolicitacoesRealizadas"
        Me.lciSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 188)
        Me.lciSolicitacoesRealizadas.Text = "Solicitações Realizadas"
        Me.lciSolicitacoesRealizadas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciSolicitacoesRealizadas.TextToControlDistance = 0
        Me.lciSolicitacoesRealizadas.TextVisible = False
        '
        'lcgProdutosSolicitacaoRealizada
        '
        Me.lcgProdutosSolicitacaoRealizada.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgProdutosSolicitacaoRealizada.AppearanceGroup.Options.UseFont = True
        Me.lcgProdutosSolicitacaoRealizada.CaptionImage = CType(resources.GetObject("lcgProdutosSolicitacaoRealizada.CaptionImage"), System.Drawing.Image)
        Me.lcgProdutosSolicitacaoRealizada.CustomizationFormText = "Produtos solicitação realizada"
        Me.lcgProdutosSolicitacaoRealizada.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaProdutosSolicitacoesRealizadas})
        Me.lcgProdutosSolicitacaoRealizada.Location = New System.Drawing.Point(0, 219)
        Me.lcgProdutosSolicitacaoRealizada.Name = "lcgProdutosSolicitacaoRealizada"
        Me.lcgProdutosSolicitacaoRealizada.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgProdutosSolicitacaoRealizada.Size = New System.Drawing.Size(998, 219)
        Me.lcgProdutosSolicitacaoRealizada.Text = "Produtos solicitação realizada"
        '
        'lciListaProdutosSolicitacoesRealizadas
        '
        Me.lciListaProdutosSolicitacoesRealizadas.Control = Me.grdControlProdutosSolicitacoesRealizadas
        Me.lciListaProdutosSolicitacoesRealizadas.CustomizationFormText = "LayoutControlItem4"
        Me.lciListaProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.lciListaProdutosSolicitacoesRealizadas.Name = "lciListaProdutosSolicitacoesRealizadas"
        Me.lciListaProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 188)
        Me.lciListaProdutosSolicitacoesRealizadas.Text = "Produtos Solicitações Realizadas"
        Me.lciListaProdutosSolicitacoesRealizadas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaProdutosSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaProdutosSolicitacoesRealizadas.TextToControlDistance = 0
        Me.lciListaProdutosSolicitacoesRealizadas.TextVisible = False
        '
        'lcgTabControlSolicitacaoTransferencia
        '
        Me.lcgTabControlSolicitacaoTransferencia.CustomizationFormText = "lcgTabControlSolicitacaoTransferencia"
        Me.lcgTabControlSolicitacaoTransferencia.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgTabControlSolicitacaoTransferencia.GroupBordersVisible = False
        Me.lcgTabControlSolicitacaoTransferencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTabSolicitacaoTransferencia})
        Me.lcgTabControlSolicitacaoTransferencia.Location = New System.Drawing.Point(0, 0)
        Me.lcgTabControlSolicitacaoTransferencia.Name = "lcgTabControlSolicitacaoTransferencia"
        Me.lcgTabControlSolicitacaoTransferencia.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgTabControlSolicitacaoTransferencia.Size = New System.Drawing.Size(1008, 473)
        Me.lcgTabControlSolicitacaoTransferencia.Text = "lcgTabControlSolicitacaoTransferencia"
        Me.lcgTabControlSolicitacaoTransferencia.TextVisible = False
        '
        'lciTabSolicitacaoTransferencia
        '
        Me.lciTabSolicitacaoTransferencia.Control = Me.TabControlSolicitacaoTransferencia
        Me.lciTabSolicitacaoTransferencia.CustomizationFormText = "lciTabSolicitacaoTransferencia"
        Me.lciTabSolicitacaoTransferencia.Location = New System.Drawing.Point(0, 0)
        Me.lciTabSolicitacaoTransferencia.Name = "lciTabSolicitacaoTransferencia"
        Me.lciTabSolicitacaoTransferencia.Size = New System.Drawing.Size(1008, 473)
        Me.lciTabSolicitacaoTransferencia.Text = "lciTabSolicitacaoTransferencia"
        Me.lciTabSolicitacaoTransferencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTabSolicitacaoTransferencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTabSolicitacaoTransferencia.TextToControlDistance = 0
        Me.lciTabSolicitacaoTransferencia.TextVisible = False
        '
        'frm_solicitacao_transferencia_estoque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 613)
        Me.Controls.Add(Me.lcSolicitacaoTransferencia)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcSolicitacaoTransferencia)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 651)
        Me.Name = "frm_solicitacao_transferencia_estoque"
        Me.ShowInTaskbar = False
        Me.Text = "Solicitação de Transferência"
        CType(Me.rcSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcSolicitacaoTransferencia.ResumeLayout(False)
        CType(Me.TabControlSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlSolicitacaoTransferencia.ResumeLayout(False)
        Me.tab_SolicitacaoTransferencia.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLojaTransferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoLoja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoSetorEstoqueSolicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataSolicitacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataSolicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCamposSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoqueAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBotaoGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQuantidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPesquisaLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPesquisaSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_SolicitacaoTransferenciaPendentes.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgListaSolicitacaoPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgListaProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_SolicitacaoFavoritos.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_SolicitacaoTransferenciaRealizadas.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgListaSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgProdutosSolicitacaoRealizada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgTabControlSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTabSolicitacaoTransferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
