Partial Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado por meio do Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_estoque_solicitacao_mercadoria))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRetornarSolicitacaoFinalizada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupRetornarSolicitacaoFinalizada = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tabControlSolicitacao = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_Solicitacao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.optAgrupamento = New DevExpress.XtraEditors.RadioGroup()
        Me.lblUnidadeCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidadeVenda = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroSolicitacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuantidadeEstoqueAtual = New System.Windows.Forms.Label()
        Me.lblFatorProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlProdutosSolicitacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtQuantidadeSolicitacao = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarProdutoSolicitacao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemtxtCodigoSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtQuantidadeSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnAdicionarProdutoSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblFatorProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblNumeroSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblQuantidadeEstoqueAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlProdutosSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_SolicitacaoPendente = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupListaSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupProdutosSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_FavoritosSolicitacao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravarFavoritos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_SolicitacaoRealizadas = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlSolicitacao.SuspendLayout()
        Me.aba_Solicitacao.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidadeSolicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtQuantidadeSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnAdicionarProdutoSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblFatorProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblNumeroSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblQuantidadeEstoqueAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_SolicitacaoPendente.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupListaSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_FavoritosSolicitacao.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_SolicitacaoRealizadas.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnFinalizarSolicitacao, Me.btnExcluir, Me.btnVoltar, Me.btnRetornarSolicitacaoFinalizada, Me.BarButtonItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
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
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Nova   Solicitação(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnFinalizarSolicitacao
        '
        Me.btnFinalizarSolicitacao.Caption = "Finaliza Solicitação(F5)"
        Me.btnFinalizarSolicitacao.Glyph = CType(resources.GetObject("btnFinalizarSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnFinalizarSolicitacao.Id = 3
        Me.btnFinalizarSolicitacao.LargeGlyph = CType(resources.GetObject("btnFinalizarSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarSolicitacao.Name = "btnFinalizarSolicitacao"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir  Solicitação(F8)"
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
        'btnRetornarSolicitacaoFinalizada
        '
        Me.btnRetornarSolicitacaoFinalizada.Caption = "Retornar solicitação finalizada"
        Me.btnRetornarSolicitacaoFinalizada.Glyph = CType(resources.GetObject("btnRetornarSolicitacaoFinalizada.Glyph"), System.Drawing.Image)
        Me.btnRetornarSolicitacaoFinalizada.Id = 7
        Me.btnRetornarSolicitacaoFinalizada.LargeGlyph = CType(resources.GetObject("btnRetornarSolicitacaoFinalizada.LargeGlyph"), System.Drawing.Image)
        Me.btnRetornarSolicitacaoFinalizada.Name = "btnRetornarSolicitacaoFinalizada"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Imprimir"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 8
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 9
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.rpGroupRetornarSolicitacaoFinalizada, Me.rpGroupImprimir, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFinalizarSolicitacao)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'rpGroupRetornarSolicitacaoFinalizada
        '
        Me.rpGroupRetornarSolicitacaoFinalizada.AllowTextClipping = False
        Me.rpGroupRetornarSolicitacaoFinalizada.ItemLinks.Add(Me.btnRetornarSolicitacaoFinalizada)
        Me.rpGroupRetornarSolicitacaoFinalizada.Name = "rpGroupRetornarSolicitacaoFinalizada"
        Me.rpGroupRetornarSolicitacaoFinalizada.ShowCaptionButton = False
        Me.rpGroupRetornarSolicitacaoFinalizada.Visible = False
        '
        'rpGroupImprimir
        '
        Me.rpGroupImprimir.AllowTextClipping = False
        Me.rpGroupImprimir.ItemLinks.Add(Me.BarButtonItem1)
        Me.rpGroupImprimir.Name = "rpGroupImprimir"
        Me.rpGroupImprimir.ShowCaptionButton = False
        Me.rpGroupImprimir.Visible = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'tabControlSolicitacao
        '
        Me.tabControlSolicitacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlSolicitacao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControlSolicitacao.Location = New System.Drawing.Point(0, 115)
        Me.tabControlSolicitacao.Name = "tabControlSolicitacao"
        Me.tabControlSolicitacao.SelectedTabPage = Me.aba_Solicitacao
        Me.tabControlSolicitacao.Size = New System.Drawing.Size(1008, 542)
        Me.tabControlSolicitacao.TabIndex = 15
        Me.tabControlSolicitacao.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_Solicitacao, Me.aba_SolicitacaoPendente, Me.aba_FavoritosSolicitacao, Me.aba_SolicitacaoRealizadas})
        '
        'aba_Solicitacao
        '
        Me.aba_Solicitacao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Solicitacao.Appearance.Header.Options.UseFont = True
        Me.aba_Solicitacao.Controls.Add(Me.LayoutControl1)
        Me.aba_Solicitacao.Image = CType(resources.GetObject("aba_Solicitacao.Image"), System.Drawing.Image)
        Me.aba_Solicitacao.Name = "aba_Solicitacao"
        Me.aba_Solicitacao.Size = New System.Drawing.Size(1002, 511)
        Me.aba_Solicitacao.Text = "Solicitação"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.optAgrupamento)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeCompra)
        Me.LayoutControl1.Controls.Add(Me.lblUnidadeVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.lblQuantidadeEstoqueAtual)
        Me.LayoutControl1.Controls.Add(Me.lblFatorProduto)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutosSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.txtQuantidadeSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoEstoque)
        Me.LayoutControl1.Controls.Add(Me.btnAdicionarProdutoSolicitacao)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoSetorEstoque)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(36, 0, 262, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl1.TabIndex = 18
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'optAgrupamento
        '
        Me.optAgrupamento.Location = New System.Drawing.Point(817, 166)
        Me.optAgrupamento.MenuManager = Me.RibbonControl1
        Me.optAgrupamento.Name = "optAgrupamento"
        Me.optAgrupamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAgrupamento.Properties.Appearance.Options.UseFont = True
        Me.optAgrupamento.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SubGrupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo e SubGrupo")})
        Me.optAgrupamento.Size = New System.Drawing.Size(180, 90)
        Me.optAgrupamento.StyleController = Me.LayoutControl1
        Me.optAgrupamento.TabIndex = 28
        '
        'lblUnidadeCompra
        '
        Me.lblUnidadeCompra.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUnidadeCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeCompra.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUnidadeCompra.Location = New System.Drawing.Point(631, 126)
        Me.lblUnidadeCompra.Name = "lblUnidadeCompra"
        Me.lblUnidadeCompra.Size = New System.Drawing.Size(35, 20)
        Me.lblUnidadeCompra.StyleController = Me.LayoutControl1
        Me.lblUnidadeCompra.TabIndex = 22
        '
        'lblUnidadeVenda
        '
        Me.lblUnidadeVenda.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUnidadeVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUnidadeVenda.Location = New System.Drawing.Point(794, 126)
        Me.lblUnidadeVenda.Name = "lblUnidadeVenda"
        Me.lblUnidadeVenda.Size = New System.Drawing.Size(35, 20)
        Me.lblUnidadeVenda.StyleController = Me.LayoutControl1
        Me.lblUnidadeVenda.TabIndex = 24
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(670, 126)
        Me.txtQtdVenda.MenuManager = Me.RibbonControl1
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdVenda.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQtdVenda.Size = New System.Drawing.Size(120, 20)
        Me.txtQtdVenda.StyleController = Me.LayoutControl1
        Me.txtQtdVenda.TabIndex = 23
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(507, 126)
        Me.txtQtdCompra.MenuManager = Me.RibbonControl1
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQtdCompra.Size = New System.Drawing.Size(120, 20)
        Me.txtQtdCompra.StyleController = Me.LayoutControl1
        Me.txtQtdCompra.TabIndex = 21
        '
        'lblNumeroSolicitacao
        '
        Me.lblNumeroSolicitacao.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroSolicitacao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroSolicitacao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroSolicitacao.Location = New System.Drawing.Point(5, 46)
        Me.lblNumeroSolicitacao.Name = "lblNumeroSolicitacao"
        Me.lblNumeroSolicitacao.Size = New System.Drawing.Size(80, 20)
        Me.lblNumeroSolicitacao.StyleController = Me.LayoutControl1
        Me.lblNumeroSolicitacao.TabIndex = 21
        '
        'lblQuantidadeEstoqueAtual
        '
        Me.lblQuantidadeEstoqueAtual.BackColor = System.Drawing.Color.Black
        Me.lblQuantidadeEstoqueAtual.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeEstoqueAtual.ForeColor = System.Drawing.Color.White
        Me.lblQuantidadeEstoqueAtual.Location = New System.Drawing.Point(383, 126)
        Me.lblQuantidadeEstoqueAtual.Name = "lblQuantidadeEstoqueAtual"
        Me.lblQuantidadeEstoqueAtual.Size = New System.Drawing.Size(120, 20)
        Me.lblQuantidadeEstoqueAtual.TabIndex = 20
        Me.lblQuantidadeEstoqueAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFatorProduto
        '
        Me.lblFatorProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFatorProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatorProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFatorProduto.Location = New System.Drawing.Point(319, 126)
        Me.lblFatorProduto.Name = "lblFatorProduto"
        Me.lblFatorProduto.Size = New System.Drawing.Size(60, 20)
        Me.lblFatorProduto.StyleController = Me.LayoutControl1
        Me.lblFatorProduto.TabIndex = 19
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(89, 126)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(226, 20)
        Me.lblDescricaoProduto.StyleController = Me.LayoutControl1
        Me.lblDescricaoProduto.TabIndex = 17
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 166)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(808, 90)
        Me.txtObservacao.StyleController = Me.LayoutControl1
        Me.txtObservacao.TabIndex = 27
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'grdControlProdutosSolicitacao
        '
        Me.grdControlProdutosSolicitacao.Location = New System.Drawing.Point(2, 263)
        Me.grdControlProdutosSolicitacao.MainView = Me.grdViewProdutosSolicitacao
        Me.grdControlProdutosSolicitacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacao.Name = "grdControlProdutosSolicitacao"
        Me.grdControlProdutosSolicitacao.Size = New System.Drawing.Size(998, 246)
        Me.grdControlProdutosSolicitacao.TabIndex = 14
        Me.grdControlProdutosSolicitacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacao})
        '
        'grdViewProdutosSolicitacao
        '
        Me.grdViewProdutosSolicitacao.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.GroupFooter.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacao.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosSolicitacao.GridControl = Me.grdControlProdutosSolicitacao
        Me.grdViewProdutosSolicitacao.Name = "grdViewProdutosSolicitacao"
        Me.grdViewProdutosSolicitacao.OptionsView.ShowGroupPanel = False
        '
        'txtQuantidadeSolicitacao
        '
        Me.txtQuantidadeSolicitacao.Enabled = False
        Me.txtQuantidadeSolicitacao.Location = New System.Drawing.Point(833, 126)
        Me.txtQuantidadeSolicitacao.Name = "txtQuantidadeSolicitacao"
        Me.txtQuantidadeSolicitacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeSolicitacao.Properties.Appearance.Options.UseFont = True
        Me.txtQuantidadeSolicitacao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeSolicitacao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeSolicitacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQuantidadeSolicitacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidadeSolicitacao.Size = New System.Drawing.Size(120, 20)
        Me.txtQuantidadeSolicitacao.StyleController = Me.LayoutControl1
        Me.txtQuantidadeSolicitacao.TabIndex = 25
        '
        'txtDescricaoEstoque
        '
        Me.txtDescricaoEstoque.EnterMoveNextControl = True
        Me.txtDescricaoEstoque.Location = New System.Drawing.Point(89, 86)
        Me.txtDescricaoEstoque.Name = "txtDescricaoEstoque"
        Me.txtDescricaoEstoque.Properties.AllowMouseWheel = False
        Me.txtDescricaoEstoque.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEstoque.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoque.Properties.HideSelection = False
        Me.txtDescricaoEstoque.Properties.ReadOnly = True
        Me.txtDescricaoEstoque.Size = New System.Drawing.Size(908, 20)
        Me.txtDescricaoEstoque.StyleController = Me.LayoutControl1
        Me.txtDescricaoEstoque.TabIndex = 3
        '
        'btnAdicionarProdutoSolicitacao
        '
        Me.btnAdicionarProdutoSolicitacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarProdutoSolicitacao.Appearance.Options.UseFont = True
        Me.btnAdicionarProdutoSolicitacao.Image = CType(resources.GetObject("btnAdicionarProdutoSolicitacao.Image"), System.Drawing.Image)
        Me.btnAdicionarProdutoSolicitacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdicionarProdutoSolicitacao.Location = New System.Drawing.Point(957, 110)
        Me.btnAdicionarProdutoSolicitacao.Name = "btnAdicionarProdutoSolicitacao"
        Me.btnAdicionarProdutoSolicitacao.Size = New System.Drawing.Size(40, 35)
        Me.btnAdicionarProdutoSolicitacao.StyleController = Me.LayoutControl1
        Me.btnAdicionarProdutoSolicitacao.TabIndex = 26
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(5, 126)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl1
        Me.txtCodigoProduto.TabIndex = 5
        '
        'txtCodigoSetorEstoque
        '
        Me.txtCodigoSetorEstoque.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoque.Location = New System.Drawing.Point(89, 46)
        Me.txtCodigoSetorEstoque.Name = "txtCodigoSetorEstoque"
        Me.txtCodigoSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoque.Size = New System.Drawing.Size(908, 20)
        Me.txtCodigoSetorEstoque.StyleController = Me.LayoutControl1
        Me.txtCodigoSetorEstoque.TabIndex = 2
        Me.txtCodigoSetorEstoque.Visible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.layoutControlItemgrdControlProdutosSolicitacao})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Solicitações"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemtxtCodigoSetorEstoque, Me.layoutControlItemtxtDescricaoEstoque, Me.layoutControlItemtxtCodigoProduto, Me.layoutControlItemtxtQuantidadeSolicitacao, Me.layoutControlItembtnAdicionarProdutoSolicitacao, Me.layoutControlItemtxtObservacao, Me.layoutControlItemlblDescricaoProduto, Me.layoutControlItemlblFatorProduto, Me.layoutControlItemlblNumeroSolicitacao, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.layoutControlItemlblQuantidadeEstoqueAtual, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem9})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 261)
        Me.LayoutControlGroup2.Text = "Solicitações"
        '
        'layoutControlItemtxtCodigoSetorEstoque
        '
        Me.layoutControlItemtxtCodigoSetorEstoque.Control = Me.txtCodigoSetorEstoque
        Me.layoutControlItemtxtCodigoSetorEstoque.CustomizationFormText = "codigo Estoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.Location = New System.Drawing.Point(84, 0)
        Me.layoutControlItemtxtCodigoSetorEstoque.Name = "layoutControlItemtxtCodigoSetorEstoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.Size = New System.Drawing.Size(912, 40)
        Me.layoutControlItemtxtCodigoSetorEstoque.Text = "Código de Estoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtCodigoSetorEstoque.TextSize = New System.Drawing.Size(179, 13)
        Me.layoutControlItemtxtCodigoSetorEstoque.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemtxtDescricaoEstoque
        '
        Me.layoutControlItemtxtDescricaoEstoque.Control = Me.txtDescricaoEstoque
        Me.layoutControlItemtxtDescricaoEstoque.CustomizationFormText = "Setor de Estoque(F2 - Consulta)"
        Me.layoutControlItemtxtDescricaoEstoque.Location = New System.Drawing.Point(84, 40)
        Me.layoutControlItemtxtDescricaoEstoque.Name = "layoutControlItemtxtDescricaoEstoque"
        Me.layoutControlItemtxtDescricaoEstoque.Size = New System.Drawing.Size(912, 40)
        Me.layoutControlItemtxtDescricaoEstoque.Text = "Setor de Estoque(F2 - Consulta)"
        Me.layoutControlItemtxtDescricaoEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDescricaoEstoque.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemtxtCodigoProduto
        '
        Me.layoutControlItemtxtCodigoProduto.Control = Me.txtCodigoProduto
        Me.layoutControlItemtxtCodigoProduto.CustomizationFormText = "Cód. (F2 -Con)"
        Me.layoutControlItemtxtCodigoProduto.Location = New System.Drawing.Point(0, 80)
        Me.layoutControlItemtxtCodigoProduto.MaxSize = New System.Drawing.Size(84, 40)
        Me.layoutControlItemtxtCodigoProduto.MinSize = New System.Drawing.Size(84, 40)
        Me.layoutControlItemtxtCodigoProduto.Name = "layoutControlItemtxtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.Size = New System.Drawing.Size(84, 40)
        Me.layoutControlItemtxtCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoProduto.Text = "Cód. (F2 -Con)"
        Me.layoutControlItemtxtCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtCodigoProduto.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemtxtQuantidadeSolicitacao
        '
        Me.layoutControlItemtxtQuantidadeSolicitacao.Control = Me.txtQuantidadeSolicitacao
        Me.layoutControlItemtxtQuantidadeSolicitacao.CustomizationFormText = "Qtd. Solicitação"
        Me.layoutControlItemtxtQuantidadeSolicitacao.Location = New System.Drawing.Point(828, 80)
        Me.layoutControlItemtxtQuantidadeSolicitacao.MaxSize = New System.Drawing.Size(124, 40)
        Me.layoutControlItemtxtQuantidadeSolicitacao.MinSize = New System.Drawing.Size(124, 40)
        Me.layoutControlItemtxtQuantidadeSolicitacao.Name = "layoutControlItemtxtQuantidadeSolicitacao"
        Me.layoutControlItemtxtQuantidadeSolicitacao.Size = New System.Drawing.Size(124, 40)
        Me.layoutControlItemtxtQuantidadeSolicitacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQuantidadeSolicitacao.Text = "Qtd. Solicitação"
        Me.layoutControlItemtxtQuantidadeSolicitacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtQuantidadeSolicitacao.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItembtnAdicionarProdutoSolicitacao
        '
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.Control = Me.btnAdicionarProdutoSolicitacao
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.CustomizationFormText = " "
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.Location = New System.Drawing.Point(952, 80)
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.MaxSize = New System.Drawing.Size(44, 39)
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.MinSize = New System.Drawing.Size(44, 39)
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.Name = "layoutControlItembtnAdicionarProdutoSolicitacao"
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.Size = New System.Drawing.Size(44, 40)
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.Text = " "
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.TextToControlDistance = 0
        Me.layoutControlItembtnAdicionarProdutoSolicitacao.TextVisible = False
        '
        'layoutControlItemtxtObservacao
        '
        Me.layoutControlItemtxtObservacao.Control = Me.txtObservacao
        Me.layoutControlItemtxtObservacao.CustomizationFormText = "Observação"
        Me.layoutControlItemtxtObservacao.Location = New System.Drawing.Point(0, 120)
        Me.layoutControlItemtxtObservacao.MaxSize = New System.Drawing.Size(0, 110)
        Me.layoutControlItemtxtObservacao.MinSize = New System.Drawing.Size(183, 110)
        Me.layoutControlItemtxtObservacao.Name = "layoutControlItemtxtObservacao"
        Me.layoutControlItemtxtObservacao.Size = New System.Drawing.Size(812, 110)
        Me.layoutControlItemtxtObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtObservacao.Text = "Observação"
        Me.layoutControlItemtxtObservacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtObservacao.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemlblDescricaoProduto
        '
        Me.layoutControlItemlblDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.layoutControlItemlblDescricaoProduto.CustomizationFormText = "Descrição"
        Me.layoutControlItemlblDescricaoProduto.Location = New System.Drawing.Point(84, 80)
        Me.layoutControlItemlblDescricaoProduto.MaxSize = New System.Drawing.Size(0, 40)
        Me.layoutControlItemlblDescricaoProduto.MinSize = New System.Drawing.Size(1, 40)
        Me.layoutControlItemlblDescricaoProduto.Name = "layoutControlItemlblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.Size = New System.Drawing.Size(230, 40)
        Me.layoutControlItemlblDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblDescricaoProduto.Text = "Descrição"
        Me.layoutControlItemlblDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblDescricaoProduto.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemlblFatorProduto
        '
        Me.layoutControlItemlblFatorProduto.Control = Me.lblFatorProduto
        Me.layoutControlItemlblFatorProduto.CustomizationFormText = "Fator"
        Me.layoutControlItemlblFatorProduto.Location = New System.Drawing.Point(314, 80)
        Me.layoutControlItemlblFatorProduto.MaxSize = New System.Drawing.Size(64, 40)
        Me.layoutControlItemlblFatorProduto.MinSize = New System.Drawing.Size(64, 40)
        Me.layoutControlItemlblFatorProduto.Name = "layoutControlItemlblFatorProduto"
        Me.layoutControlItemlblFatorProduto.Size = New System.Drawing.Size(64, 40)
        Me.layoutControlItemlblFatorProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblFatorProduto.Text = "Fator"
        Me.layoutControlItemlblFatorProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblFatorProduto.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemlblNumeroSolicitacao
        '
        Me.layoutControlItemlblNumeroSolicitacao.Control = Me.lblNumeroSolicitacao
        Me.layoutControlItemlblNumeroSolicitacao.CustomizationFormText = "Nº Solicitação"
        Me.layoutControlItemlblNumeroSolicitacao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemlblNumeroSolicitacao.MaxSize = New System.Drawing.Size(84, 40)
        Me.layoutControlItemlblNumeroSolicitacao.MinSize = New System.Drawing.Size(84, 40)
        Me.layoutControlItemlblNumeroSolicitacao.Name = "layoutControlItemlblNumeroSolicitacao"
        Me.layoutControlItemlblNumeroSolicitacao.Size = New System.Drawing.Size(84, 80)
        Me.layoutControlItemlblNumeroSolicitacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblNumeroSolicitacao.Text = "Nº Solicitação"
        Me.layoutControlItemlblNumeroSolicitacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblNumeroSolicitacao.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtQtdCompra
        Me.LayoutControlItem1.CustomizationFormText = "Qtd. Compra"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(502, 80)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Qtd. Compra"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtQtdVenda
        Me.LayoutControlItem2.CustomizationFormText = "Qtd. Venda"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(665, 80)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Qtd. Venda"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemlblQuantidadeEstoqueAtual
        '
        Me.layoutControlItemlblQuantidadeEstoqueAtual.Control = Me.lblQuantidadeEstoqueAtual
        Me.layoutControlItemlblQuantidadeEstoqueAtual.CustomizationFormText = "Qtd. Estq. Atual"
        Me.layoutControlItemlblQuantidadeEstoqueAtual.Location = New System.Drawing.Point(378, 80)
        Me.layoutControlItemlblQuantidadeEstoqueAtual.MaxSize = New System.Drawing.Size(124, 40)
        Me.layoutControlItemlblQuantidadeEstoqueAtual.MinSize = New System.Drawing.Size(124, 40)
        Me.layoutControlItemlblQuantidadeEstoqueAtual.Name = "layoutControlItemlblQuantidadeEstoqueAtual"
        Me.layoutControlItemlblQuantidadeEstoqueAtual.Size = New System.Drawing.Size(124, 40)
        Me.layoutControlItemlblQuantidadeEstoqueAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblQuantidadeEstoqueAtual.Text = "Qtd. Estq. Atual"
        Me.layoutControlItemlblQuantidadeEstoqueAtual.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblQuantidadeEstoqueAtual.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblUnidadeVenda
        Me.LayoutControlItem4.CustomizationFormText = "Unid."
        Me.LayoutControlItem4.Location = New System.Drawing.Point(789, 80)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Unid."
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblUnidadeCompra
        Me.LayoutControlItem3.CustomizationFormText = "Unid."
        Me.LayoutControlItem3.Location = New System.Drawing.Point(626, 80)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(39, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Unid."
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(179, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.optAgrupamento
        Me.LayoutControlItem9.CustomizationFormText = "Modo Visualização"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(812, 120)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(184, 110)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(184, 110)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(184, 110)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Modo Visualização"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(179, 13)
        '
        'layoutControlItemgrdControlProdutosSolicitacao
        '
        Me.layoutControlItemgrdControlProdutosSolicitacao.Control = Me.grdControlProdutosSolicitacao
        Me.layoutControlItemgrdControlProdutosSolicitacao.CustomizationFormText = "grdControlProdutosSolicitacao"
        Me.layoutControlItemgrdControlProdutosSolicitacao.Location = New System.Drawing.Point(0, 261)
        Me.layoutControlItemgrdControlProdutosSolicitacao.Name = "layoutControlItemgrdControlProdutosSolicitacao"
        Me.layoutControlItemgrdControlProdutosSolicitacao.Size = New System.Drawing.Size(1002, 250)
        Me.layoutControlItemgrdControlProdutosSolicitacao.Text = "grdControlProdutosSolicitacao"
        Me.layoutControlItemgrdControlProdutosSolicitacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacao.TextToControlDistance = 0
        Me.layoutControlItemgrdControlProdutosSolicitacao.TextVisible = False
        '
        'aba_SolicitacaoPendente
        '
        Me.aba_SolicitacaoPendente.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_SolicitacaoPendente.Appearance.Header.Options.UseFont = True
        Me.aba_SolicitacaoPendente.Controls.Add(Me.LayoutControl3)
        Me.aba_SolicitacaoPendente.Image = CType(resources.GetObject("aba_SolicitacaoPendente.Image"), System.Drawing.Image)
        Me.aba_SolicitacaoPendente.Name = "aba_SolicitacaoPendente"
        Me.aba_SolicitacaoPendente.Size = New System.Drawing.Size(1002, 511)
        Me.aba_SolicitacaoPendente.Text = "Solicitações Pendentes"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosSolicitacaoPendente)
        Me.LayoutControl3.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl3.TabIndex = 18
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlProdutosSolicitacaoPendente
        '
        Me.grdControlProdutosSolicitacaoPendente.Location = New System.Drawing.Point(3, 326)
        Me.grdControlProdutosSolicitacaoPendente.MainView = Me.grdViewProdutosSolicitacaoPendente
        Me.grdControlProdutosSolicitacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacaoPendente.Name = "grdControlProdutosSolicitacaoPendente"
        Me.grdControlProdutosSolicitacaoPendente.Size = New System.Drawing.Size(996, 182)
        Me.grdControlProdutosSolicitacaoPendente.TabIndex = 18
        Me.grdControlProdutosSolicitacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacaoPendente})
        '
        'grdViewProdutosSolicitacaoPendente
        '
        Me.grdViewProdutosSolicitacaoPendente.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacaoPendente.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacaoPendente.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacaoPendente.Appearance.GroupFooter.Options.UseFont = True
        Me.grdViewProdutosSolicitacaoPendente.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacaoPendente.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacaoPendente.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacaoPendente.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacaoPendente.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacaoPendente.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosSolicitacaoPendente.GridControl = Me.grdControlProdutosSolicitacaoPendente
        Me.grdViewProdutosSolicitacaoPendente.Name = "grdViewProdutosSolicitacaoPendente"
        Me.grdViewProdutosSolicitacaoPendente.OptionsView.ShowGroupPanel = False
        '
        'grdControlSolicitacoesPendentes
        '
        Me.grdControlSolicitacoesPendentes.Location = New System.Drawing.Point(3, 28)
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Size = New System.Drawing.Size(996, 267)
        Me.grdControlSolicitacoesPendentes.TabIndex = 16
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        '
        'grdViewSolicitacoesPendentes
        '
        Me.grdViewSolicitacoesPendentes.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.Row.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesPendentes.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        Me.grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupListaSolicitacoesPendentes, Me.layoutControlGroupProdutosSolicitacoesPendentes})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'layoutControlGroupListaSolicitacoesPendentes
        '
        Me.layoutControlGroupListaSolicitacoesPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaSolicitacoesPendentes.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupListaSolicitacoesPendentes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaSolicitacoesPendentes.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupListaSolicitacoesPendentes.CaptionImage = CType(resources.GetObject("layoutControlGroupListaSolicitacoesPendentes.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupListaSolicitacoesPendentes.CustomizationFormText = "Solicitações Pendentes"
        Me.layoutControlGroupListaSolicitacoesPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlSolicitacoesPendentes})
        Me.layoutControlGroupListaSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupListaSolicitacoesPendentes.Name = "layoutControlGroupListaSolicitacoesPendentes"
        Me.layoutControlGroupListaSolicitacoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaSolicitacoesPendentes.Size = New System.Drawing.Size(1002, 298)
        Me.layoutControlGroupListaSolicitacoesPendentes.Text = "Solicitações Pendentes"
        '
        'layoutControlItemgrdControlSolicitacoesPendentes
        '
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Control = Me.grdControlSolicitacoesPendentes
        Me.layoutControlItemgrdControlSolicitacoesPendentes.CustomizationFormText = "layoutControlItemgrdControlSolicitacoesPendentes"
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Name = "layoutControlItemgrdControlSolicitacoesPendentes"
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Size = New System.Drawing.Size(996, 267)
        Me.layoutControlItemgrdControlSolicitacoesPendentes.Text = "layoutControlItemgrdControlSolicitacoesPendentes"
        Me.layoutControlItemgrdControlSolicitacoesPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlSolicitacoesPendentes.TextToControlDistance = 0
        Me.layoutControlItemgrdControlSolicitacoesPendentes.TextVisible = False
        '
        'layoutControlGroupProdutosSolicitacoesPendentes
        '
        Me.layoutControlGroupProdutosSolicitacoesPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupProdutosSolicitacoesPendentes.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupProdutosSolicitacoesPendentes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupProdutosSolicitacoesPendentes.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupProdutosSolicitacoesPendentes.CaptionImage = CType(resources.GetObject("layoutControlGroupProdutosSolicitacoesPendentes.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupProdutosSolicitacoesPendentes.CustomizationFormText = "Produtos Solicitações Pendentes"
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlProdutosSolicitacaoPendente})
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Location = New System.Drawing.Point(0, 298)
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Name = "layoutControlGroupProdutosSolicitacoesPendentes"
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Size = New System.Drawing.Size(1002, 213)
        Me.layoutControlGroupProdutosSolicitacoesPendentes.Text = "Produtos Solicitações Pendentes"
        '
        'layoutControlItemgrdControlProdutosSolicitacaoPendente
        '
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Control = Me.grdControlProdutosSolicitacaoPendente
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.CustomizationFormText = "layoutControlItemgrdControlProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Name = "layoutControlItemgrdControlProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Size = New System.Drawing.Size(996, 182)
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.Text = "layoutControlItemgrdControlProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.TextToControlDistance = 0
        Me.layoutControlItemgrdControlProdutosSolicitacaoPendente.TextVisible = False
        '
        'aba_FavoritosSolicitacao
        '
        Me.aba_FavoritosSolicitacao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_FavoritosSolicitacao.Appearance.Header.Options.UseFont = True
        Me.aba_FavoritosSolicitacao.Controls.Add(Me.LayoutControl4)
        Me.aba_FavoritosSolicitacao.Image = CType(resources.GetObject("aba_FavoritosSolicitacao.Image"), System.Drawing.Image)
        Me.aba_FavoritosSolicitacao.Name = "aba_FavoritosSolicitacao"
        Me.aba_FavoritosSolicitacao.Size = New System.Drawing.Size(1002, 511)
        Me.aba_FavoritosSolicitacao.Text = "Favoritos"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.btnGravarFavoritos)
        Me.LayoutControl4.Controls.Add(Me.txtTituloFavorito)
        Me.LayoutControl4.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutosFavoritos)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup7
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl4.TabIndex = 2
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'btnGravarFavoritos
        '
        Me.btnGravarFavoritos.Image = CType(resources.GetObject("btnGravarFavoritos.Image"), System.Drawing.Image)
        Me.btnGravarFavoritos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGravarFavoritos.Location = New System.Drawing.Point(965, 46)
        Me.btnGravarFavoritos.Name = "btnGravarFavoritos"
        Me.btnGravarFavoritos.Size = New System.Drawing.Size(32, 20)
        Me.btnGravarFavoritos.StyleController = Me.LayoutControl4
        Me.btnGravarFavoritos.TabIndex = 5
        '
        'txtTituloFavorito
        '
        Me.txtTituloFavorito.Location = New System.Drawing.Point(5, 46)
        Me.txtTituloFavorito.MenuManager = Me.RibbonControl1
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloFavorito.Properties.Appearance.Options.UseFont = True
        Me.txtTituloFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloFavorito.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTituloFavorito.Size = New System.Drawing.Size(956, 20)
        Me.txtTituloFavorito.StyleController = Me.LayoutControl4
        Me.txtTituloFavorito.TabIndex = 4
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Location = New System.Drawing.Point(2, 89)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(998, 239)
        Me.grdControlFavoritos.TabIndex = 0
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
        Me.grdControlProdutosFavoritos.Location = New System.Drawing.Point(2, 348)
        Me.grdControlProdutosFavoritos.MainView = Me.grdViewProdutosFavoritos
        Me.grdControlProdutosFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosFavoritos.Name = "grdControlProdutosFavoritos"
        Me.grdControlProdutosFavoritos.Size = New System.Drawing.Size(998, 161)
        Me.grdControlProdutosFavoritos.TabIndex = 1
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
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlGroup8})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.grdControlFavoritos
        Me.LayoutControlItem5.CustomizationFormText = "Lista Favoritos"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1002, 259)
        Me.LayoutControlItem5.Text = "Lista Favoritos"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(137, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.grdControlProdutosFavoritos
        Me.LayoutControlItem6.CustomizationFormText = "Lista Produtos Favoritos"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1002, 181)
        Me.LayoutControlItem6.Text = "Lista Produtos Favoritos"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(137, 13)
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup8.CustomizationFormText = "Favorito"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem7})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1002, 71)
        Me.LayoutControlGroup8.Text = "Favorito"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnGravarFavoritos
        Me.LayoutControlItem8.CustomizationFormText = " "
        Me.LayoutControlItem8.Location = New System.Drawing.Point(960, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = " "
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(137, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtTituloFavorito
        Me.LayoutControlItem7.CustomizationFormText = "Titulo"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(960, 40)
        Me.LayoutControlItem7.Text = "Titulo"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(137, 13)
        '
        'aba_SolicitacaoRealizadas
        '
        Me.aba_SolicitacaoRealizadas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_SolicitacaoRealizadas.Appearance.Header.Options.UseFont = True
        Me.aba_SolicitacaoRealizadas.Controls.Add(Me.LayoutControl2)
        Me.aba_SolicitacaoRealizadas.Image = CType(resources.GetObject("aba_SolicitacaoRealizadas.Image"), System.Drawing.Image)
        Me.aba_SolicitacaoRealizadas.Name = "aba_SolicitacaoRealizadas"
        Me.aba_SolicitacaoRealizadas.Size = New System.Drawing.Size(1002, 511)
        Me.aba_SolicitacaoRealizadas.Text = "Solicitações Realizadas"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutosSolicitacoesRealizadas)
        Me.LayoutControl2.Controls.Add(Me.grdControlSolicitacoesRealizadas)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutosSolicitacoesRealizadas
        '
        Me.grdControlProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 299)
        Me.grdControlProdutosSolicitacoesRealizadas.MainView = Me.grdViewProdutosSolicitacoesRealizadas
        Me.grdControlProdutosSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacoesRealizadas.Name = "grdControlProdutosSolicitacoesRealizadas"
        Me.grdControlProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 207)
        Me.grdControlProdutosSolicitacoesRealizadas.TabIndex = 4
        Me.grdControlProdutosSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacoesRealizadas})
        '
        'grdViewProdutosSolicitacoesRealizadas
        '
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosSolicitacoesRealizadas.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosSolicitacoesRealizadas.GridControl = Me.grdControlProdutosSolicitacoesRealizadas
        Me.grdViewProdutosSolicitacoesRealizadas.Name = "grdViewProdutosSolicitacoesRealizadas"
        Me.grdViewProdutosSolicitacoesRealizadas.OptionsView.ShowGroupPanel = False
        '
        'grdControlSolicitacoesRealizadas
        '
        Me.grdControlSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 30)
        Me.grdControlSolicitacoesRealizadas.MainView = Me.grdViewSolicitacoesRealizadas
        Me.grdControlSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesRealizadas.Name = "grdControlSolicitacoesRealizadas"
        Me.grdControlSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 240)
        Me.grdControlSolicitacoesRealizadas.TabIndex = 0
        Me.grdControlSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesRealizadas})
        '
        'grdViewSolicitacoesRealizadas
        '
        Me.grdViewSolicitacoesRealizadas.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.Appearance.GroupFooter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.GroupFooter.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.Row.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewSolicitacoesRealizadas.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewSolicitacoesRealizadas.GridControl = Me.grdControlSolicitacoesRealizadas
        Me.grdViewSolicitacoesRealizadas.Name = "grdViewSolicitacoesRealizadas"
        Me.grdViewSolicitacoesRealizadas.OptionsView.ShowGroupPanel = False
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
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup4.CustomizationFormText = "Solicitações Realizadas"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlSolicitacoesRealizadas})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1002, 275)
        Me.LayoutControlGroup4.Text = "Solicitações Realizadas"
        '
        'layoutControlItemgrdControlSolicitacoesRealizadas
        '
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.Control = Me.grdControlSolicitacoesRealizadas
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.CustomizationFormText = "layoutControlItemgrdControlSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.Name = "layoutControlItemgrdControlSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.Size = New System.Drawing.Size(996, 244)
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.Text = "layoutControlItemgrdControlSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdControlSolicitacoesRealizadas.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "Produtos Solicitações Realizadas"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 275)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 236)
        Me.LayoutControlGroup5.Text = "Produtos Solicitações Realizadas"
        '
        'layoutControlItemgrdControlProdutosSolicitacoesRealizadas
        '
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.Control = Me.grdControlProdutosSolicitacoesRealizadas
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.CustomizationFormText = "layoutControlItemgrdControlProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.Name = "layoutControlItemgrdControlProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(996, 211)
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.Text = "layoutControlItemgrdControlProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas.TextVisible = False
        '
        'frm_estoque_solicitacao_mercadoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.Controls.Add(Me.tabControlSolicitacao)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 720)
        Me.Name = "frm_estoque_solicitacao_mercadoria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitação de Mercadoria"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlSolicitacao.ResumeLayout(False)
        Me.aba_Solicitacao.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantidadeSolicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQuantidadeSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnAdicionarProdutoSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblFatorProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblNumeroSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblQuantidadeEstoqueAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_SolicitacaoPendente.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListaSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_FavoritosSolicitacao.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_SolicitacaoRealizadas.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
