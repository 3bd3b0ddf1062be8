Partial Class frm_solicitacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_solicitacao_compras))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirSolicitacaoCompra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReimprimirSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimirSolicitacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgReimprimiSolicitacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tabControlSolicitacao = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_Solicitacao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnPesquisaEstoque = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNumeroSolicitacao = New DevExpress.XtraEditors.LabelControl()
        Me.txtFator = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantidadeEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.txtTipoQtd = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlProdutosSolicitacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.txtQuantidadeSolicitacao = New DevExpress.XtraEditors.TextEdit()
        Me.rdgTipoUnidade = New DevExpress.XtraEditors.RadioGroup()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarProdutoSolicitacao = New DevExpress.XtraEditors.SimpleButton()
        Me.layoutControlGroupAbaSolicitacao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupCamposSolicitacoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtFator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtNumeroSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlProdutosSolicitacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_SolicitacaoPendente = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grpControlSolicitacoesPendentes = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlProdutosSolicitacaoPendente = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosSolicitacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupAbaSolicitacaoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdSolicitacoesPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdProdutosSolicitacaoPendente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_Favoritos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutoFavorito = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoFavorito = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravarTituloFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupFavoritos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemlblTituloFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemTituloFavorito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnGravarFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemProdutoFavorito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_SolicitacaoRealizadas = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupAbaSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupProdutosSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlSolicitacao.SuspendLayout()
        Me.aba_Solicitacao.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidadeSolicitacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgTipoUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupAbaSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCamposSolicitacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtFator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtNumeroSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_SolicitacaoPendente.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grpControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlSolicitacoesPendentes.SuspendLayout()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlProdutosSolicitacaoPendente.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupAbaSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Favoritos.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutoFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblTituloFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemTituloFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnGravarFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemProdutoFavorito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_SolicitacaoRealizadas.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupAbaSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnFinalizarSolicitacao, Me.btnExcluir, Me.btnVoltar, Me.btnImprimirSolicitacaoCompra, Me.btnReimprimirSolicitacao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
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
        'btnImprimirSolicitacaoCompra
        '
        Me.btnImprimirSolicitacaoCompra.Caption = "Imprimir Solicitações"
        Me.btnImprimirSolicitacaoCompra.Glyph = CType(resources.GetObject("btnImprimirSolicitacaoCompra.Glyph"), System.Drawing.Image)
        Me.btnImprimirSolicitacaoCompra.Id = 7
        Me.btnImprimirSolicitacaoCompra.LargeGlyph = CType(resources.GetObject("btnImprimirSolicitacaoCompra.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirSolicitacaoCompra.Name = "btnImprimirSolicitacaoCompra"
        '
        'btnReimprimirSolicitacao
        '
        Me.btnReimprimirSolicitacao.Caption = "Reimprimir Solicitação"
        Me.btnReimprimirSolicitacao.Glyph = CType(resources.GetObject("btnReimprimirSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnReimprimirSolicitacao.Id = 8
        Me.btnReimprimirSolicitacao.LargeGlyph = CType(resources.GetObject("btnReimprimirSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnReimprimirSolicitacao.Name = "btnReimprimirSolicitacao"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.rpGroupImprimirSolicitacao, Me.rpgReimprimiSolicitacao, Me.RibbonPageGroup4})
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
        'rpGroupImprimirSolicitacao
        '
        Me.rpGroupImprimirSolicitacao.AllowTextClipping = False
        Me.rpGroupImprimirSolicitacao.ItemLinks.Add(Me.btnImprimirSolicitacaoCompra)
        Me.rpGroupImprimirSolicitacao.Name = "rpGroupImprimirSolicitacao"
        Me.rpGroupImprimirSolicitacao.ShowCaptionButton = False
        Me.rpGroupImprimirSolicitacao.Visible = False
        '
        'rpgReimprimiSolicitacao
        '
        Me.rpgReimprimiSolicitacao.AllowTextClipping = False
        Me.rpgReimprimiSolicitacao.ItemLinks.Add(Me.btnReimprimirSolicitacao)
        Me.rpgReimprimiSolicitacao.Name = "rpgReimprimiSolicitacao"
        Me.rpgReimprimiSolicitacao.ShowCaptionButton = False
        Me.rpgReimprimiSolicitacao.Visible = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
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
        Me.tabControlSolicitacao.Size = New System.Drawing.Size(1008, 522)
        Me.tabControlSolicitacao.TabIndex = 15
        Me.tabControlSolicitacao.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_Solicitacao, Me.aba_SolicitacaoPendente, Me.aba_Favoritos, Me.aba_SolicitacaoRealizadas})
        '
        'aba_Solicitacao
        '
        Me.aba_Solicitacao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Solicitacao.Appearance.Header.Options.UseFont = True
        Me.aba_Solicitacao.Appearance.HeaderDisabled.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Solicitacao.Appearance.HeaderDisabled.Options.UseFont = True
        Me.aba_Solicitacao.Controls.Add(Me.LayoutControl4)
        Me.aba_Solicitacao.Image = CType(resources.GetObject("aba_Solicitacao.Image"), System.Drawing.Image)
        Me.aba_Solicitacao.Name = "aba_Solicitacao"
        Me.aba_Solicitacao.Size = New System.Drawing.Size(1002, 491)
        Me.aba_Solicitacao.Text = "Solicitação"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.btnPesquisaEstoque)
        Me.LayoutControl4.Controls.Add(Me.txtNumeroSolicitacao)
        Me.LayoutControl4.Controls.Add(Me.txtFator)
        Me.LayoutControl4.Controls.Add(Me.txtQuantidadeEstoqueAtual)
        Me.LayoutControl4.Controls.Add(Me.txtTipoQtd)
        Me.LayoutControl4.Controls.Add(Me.txtDescricaoProduto)
        Me.LayoutControl4.Controls.Add(Me.txtCodigoSetorEstoque)
        Me.LayoutControl4.Controls.Add(Me.txtDescricaoEstoque)
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutosSolicitacao)
        Me.LayoutControl4.Controls.Add(Me.txtObservacao)
        Me.LayoutControl4.Controls.Add(Me.txtQuantidadeSolicitacao)
        Me.LayoutControl4.Controls.Add(Me.rdgTipoUnidade)
        Me.LayoutControl4.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl4.Controls.Add(Me.btnAdicionarProdutoSolicitacao)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(157, 314, 250, 350)
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.Root = Me.layoutControlGroupAbaSolicitacao
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl4.TabIndex = 15
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'btnPesquisaEstoque
        '
        Me.btnPesquisaEstoque.Image = CType(resources.GetObject("btnPesquisaEstoque.Image"), System.Drawing.Image)
        Me.btnPesquisaEstoque.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnPesquisaEstoque.Location = New System.Drawing.Point(965, 64)
        Me.btnPesquisaEstoque.Name = "btnPesquisaEstoque"
        Me.btnPesquisaEstoque.Size = New System.Drawing.Size(32, 22)
        Me.btnPesquisaEstoque.StyleController = Me.LayoutControl4
        Me.btnPesquisaEstoque.TabIndex = 4
        Me.btnPesquisaEstoque.TabStop = False
        '
        'txtNumeroSolicitacao
        '
        Me.txtNumeroSolicitacao.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtNumeroSolicitacao.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroSolicitacao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroSolicitacao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumeroSolicitacao.Location = New System.Drawing.Point(5, 40)
        Me.txtNumeroSolicitacao.Name = "txtNumeroSolicitacao"
        Me.txtNumeroSolicitacao.Size = New System.Drawing.Size(90, 20)
        Me.txtNumeroSolicitacao.StyleController = Me.LayoutControl4
        Me.txtNumeroSolicitacao.TabIndex = 20
        '
        'txtFator
        '
        Me.txtFator.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtFator.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtFator.Location = New System.Drawing.Point(568, 106)
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Size = New System.Drawing.Size(50, 20)
        Me.txtFator.StyleController = Me.LayoutControl4
        Me.txtFator.TabIndex = 19
        '
        'txtQuantidadeEstoqueAtual
        '
        Me.txtQuantidadeEstoqueAtual.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtQuantidadeEstoqueAtual.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtQuantidadeEstoqueAtual.Location = New System.Drawing.Point(777, 106)
        Me.txtQuantidadeEstoqueAtual.Name = "txtQuantidadeEstoqueAtual"
        Me.txtQuantidadeEstoqueAtual.Size = New System.Drawing.Size(90, 20)
        Me.txtQuantidadeEstoqueAtual.StyleController = Me.LayoutControl4
        Me.txtQuantidadeEstoqueAtual.TabIndex = 18
        '
        'txtTipoQtd
        '
        Me.txtTipoQtd.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtTipoQtd.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtTipoQtd.Location = New System.Drawing.Point(723, 106)
        Me.txtTipoQtd.Name = "txtTipoQtd"
        Me.txtTipoQtd.Size = New System.Drawing.Size(50, 20)
        Me.txtTipoQtd.StyleController = Me.LayoutControl4
        Me.txtTipoQtd.TabIndex = 17
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.LineColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(59, 106)
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(505, 20)
        Me.txtDescricaoProduto.StyleController = Me.LayoutControl4
        Me.txtDescricaoProduto.TabIndex = 15
        '
        'txtCodigoSetorEstoque
        '
        Me.txtCodigoSetorEstoque.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoque.Location = New System.Drawing.Point(99, 24)
        Me.txtCodigoSetorEstoque.Name = "txtCodigoSetorEstoque"
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoque.Size = New System.Drawing.Size(898, 20)
        Me.txtCodigoSetorEstoque.StyleController = Me.LayoutControl4
        Me.txtCodigoSetorEstoque.TabIndex = 2
        Me.txtCodigoSetorEstoque.Visible = False
        '
        'txtDescricaoEstoque
        '
        Me.txtDescricaoEstoque.EnterMoveNextControl = True
        Me.txtDescricaoEstoque.Location = New System.Drawing.Point(99, 64)
        Me.txtDescricaoEstoque.Name = "txtDescricaoEstoque"
        Me.txtDescricaoEstoque.Properties.AllowMouseWheel = False
        Me.txtDescricaoEstoque.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoque.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoque.Properties.HideSelection = False
        Me.txtDescricaoEstoque.Properties.ReadOnly = True
        Me.txtDescricaoEstoque.Size = New System.Drawing.Size(862, 20)
        Me.txtDescricaoEstoque.StyleController = Me.LayoutControl4
        Me.txtDescricaoEstoque.TabIndex = 3
        '
        'grdControlProdutosSolicitacao
        '
        Me.grdControlProdutosSolicitacao.Location = New System.Drawing.Point(2, 225)
        Me.grdControlProdutosSolicitacao.MainView = Me.grdViewProdutosSolicitacao
        Me.grdControlProdutosSolicitacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacao.Name = "grdControlProdutosSolicitacao"
        Me.grdControlProdutosSolicitacao.Size = New System.Drawing.Size(998, 264)
        Me.grdControlProdutosSolicitacao.TabIndex = 14
        Me.grdControlProdutosSolicitacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacao})
        '
        'grdViewProdutosSolicitacao
        '
        Me.grdViewProdutosSolicitacao.GridControl = Me.grdControlProdutosSolicitacao
        Me.grdViewProdutosSolicitacao.Name = "grdViewProdutosSolicitacao"
        Me.grdViewProdutosSolicitacao.OptionsView.ShowGroupPanel = False
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 150)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.MaxLength = 500
        Me.txtObservacao.Size = New System.Drawing.Size(992, 68)
        Me.txtObservacao.StyleController = Me.LayoutControl4
        Me.txtObservacao.TabIndex = 13
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'txtQuantidadeSolicitacao
        '
        Me.txtQuantidadeSolicitacao.Location = New System.Drawing.Point(871, 106)
        Me.txtQuantidadeSolicitacao.Name = "txtQuantidadeSolicitacao"
        Me.txtQuantidadeSolicitacao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeSolicitacao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeSolicitacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQuantidadeSolicitacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidadeSolicitacao.Size = New System.Drawing.Size(90, 20)
        Me.txtQuantidadeSolicitacao.StyleController = Me.LayoutControl4
        Me.txtQuantidadeSolicitacao.TabIndex = 10
        '
        'rdgTipoUnidade
        '
        Me.rdgTipoUnidade.EditValue = True
        Me.rdgTipoUnidade.EnterMoveNextControl = True
        Me.rdgTipoUnidade.Location = New System.Drawing.Point(622, 90)
        Me.rdgTipoUnidade.Name = "rdgTipoUnidade"
        Me.rdgTipoUnidade.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Unid. Compra"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Unid. Venda")})
        Me.rdgTipoUnidade.Size = New System.Drawing.Size(97, 40)
        Me.rdgTipoUnidade.StyleController = Me.LayoutControl4
        Me.rdgTipoUnidade.TabIndex = 6
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(5, 106)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl4
        Me.txtCodigoProduto.TabIndex = 5
        '
        'btnAdicionarProdutoSolicitacao
        '
        Me.btnAdicionarProdutoSolicitacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarProdutoSolicitacao.Appearance.Options.UseFont = True
        Me.btnAdicionarProdutoSolicitacao.Image = CType(resources.GetObject("btnAdicionarProdutoSolicitacao.Image"), System.Drawing.Image)
        Me.btnAdicionarProdutoSolicitacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnAdicionarProdutoSolicitacao.Location = New System.Drawing.Point(965, 106)
        Me.btnAdicionarProdutoSolicitacao.Name = "btnAdicionarProdutoSolicitacao"
        Me.btnAdicionarProdutoSolicitacao.Size = New System.Drawing.Size(32, 22)
        Me.btnAdicionarProdutoSolicitacao.StyleController = Me.LayoutControl4
        Me.btnAdicionarProdutoSolicitacao.TabIndex = 11
        '
        'layoutControlGroupAbaSolicitacao
        '
        Me.layoutControlGroupAbaSolicitacao.CustomizationFormText = "LayoutControlGroup6"
        Me.layoutControlGroupAbaSolicitacao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupAbaSolicitacao.GroupBordersVisible = False
        Me.layoutControlGroupAbaSolicitacao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupCamposSolicitacoes, Me.layoutControlItemgrdControlProdutosSolicitacao})
        Me.layoutControlGroupAbaSolicitacao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupAbaSolicitacao.Name = "layoutControlGroupAbaSolicitacao"
        Me.layoutControlGroupAbaSolicitacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupAbaSolicitacao.Size = New System.Drawing.Size(1002, 491)
        Me.layoutControlGroupAbaSolicitacao.Text = "layoutControlGroupAbaSolicitacao"
        Me.layoutControlGroupAbaSolicitacao.TextVisible = False
        '
        'layoutControlGroupCamposSolicitacoes
        '
        Me.layoutControlGroupCamposSolicitacoes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupCamposSolicitacoes.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupCamposSolicitacoes.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupCamposSolicitacoes.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupCamposSolicitacoes.CustomizationFormText = "Solicitações"
        Me.layoutControlGroupCamposSolicitacoes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem23, Me.LayoutControlItem1, Me.LayoutControlItem14, Me.LayoutControlItem20, Me.LayoutControlItem19, Me.LayoutControlItem12, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.layoutControlItemtxtFator, Me.layoutControlItemtxtNumeroSolicitacao, Me.layoutControlItembtnPesquisaEstoque})
        Me.layoutControlGroupCamposSolicitacoes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCamposSolicitacoes.Name = "layoutControlGroupCamposSolicitacoes"
        Me.layoutControlGroupCamposSolicitacoes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCamposSolicitacoes.Size = New System.Drawing.Size(1002, 223)
        Me.layoutControlGroupCamposSolicitacoes.Text = "Solicitações"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtObservacao
        Me.LayoutControlItem21.CustomizationFormText = "Observações"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(996, 88)
        Me.LayoutControlItem21.Text = "Observações"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtCodigoSetorEstoque
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(94, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(902, 24)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        Me.LayoutControlItem23.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtDescricaoEstoque
        Me.LayoutControlItem1.CustomizationFormText = "Setor Estoque (F2 - Consulta)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(94, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(866, 42)
        Me.LayoutControlItem1.Text = "Setor Estoque (F2 - Consulta)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtCodigoProduto
        Me.LayoutControlItem14.CustomizationFormText = "Código"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(54, 44)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Código"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.rdgTipoUnidade
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(617, 66)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(101, 44)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(101, 44)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(101, 44)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtQuantidadeSolicitacao
        Me.LayoutControlItem19.CustomizationFormText = "Qtd"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(866, 66)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(94, 44)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Qtd. Solicitada"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnAdicionarProdutoSolicitacao
        Me.LayoutControlItem12.CustomizationFormText = " "
        Me.LayoutControlItem12.Location = New System.Drawing.Point(960, 66)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(36, 44)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = " "
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtDescricaoProduto
        Me.LayoutControlItem2.CustomizationFormText = "Descrição"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(54, 66)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(147, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(509, 44)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Descrição"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtTipoQtd
        Me.LayoutControlItem3.CustomizationFormText = "Unid"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(718, 66)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(54, 44)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Unid"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(165, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtQuantidadeEstoqueAtual
        Me.LayoutControlItem4.CustomizationFormText = "Est. Atual"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(772, 66)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(94, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Est. Atual"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(165, 13)
        '
        'layoutControlItemtxtFator
        '
        Me.layoutControlItemtxtFator.Control = Me.txtFator
        Me.layoutControlItemtxtFator.CustomizationFormText = "Fator"
        Me.layoutControlItemtxtFator.Location = New System.Drawing.Point(563, 66)
        Me.layoutControlItemtxtFator.MaxSize = New System.Drawing.Size(54, 40)
        Me.layoutControlItemtxtFator.MinSize = New System.Drawing.Size(54, 40)
        Me.layoutControlItemtxtFator.Name = "layoutControlItemtxtFator"
        Me.layoutControlItemtxtFator.Size = New System.Drawing.Size(54, 44)
        Me.layoutControlItemtxtFator.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtFator.Text = "Fator"
        Me.layoutControlItemtxtFator.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtFator.TextSize = New System.Drawing.Size(165, 13)
        '
        'layoutControlItemtxtNumeroSolicitacao
        '
        Me.layoutControlItemtxtNumeroSolicitacao.Control = Me.txtNumeroSolicitacao
        Me.layoutControlItemtxtNumeroSolicitacao.CustomizationFormText = "Nº Solicitação"
        Me.layoutControlItemtxtNumeroSolicitacao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemtxtNumeroSolicitacao.MaxSize = New System.Drawing.Size(94, 40)
        Me.layoutControlItemtxtNumeroSolicitacao.MinSize = New System.Drawing.Size(94, 40)
        Me.layoutControlItemtxtNumeroSolicitacao.Name = "layoutControlItemtxtNumeroSolicitacao"
        Me.layoutControlItemtxtNumeroSolicitacao.Size = New System.Drawing.Size(94, 66)
        Me.layoutControlItemtxtNumeroSolicitacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtNumeroSolicitacao.Text = "Nº Solicitação"
        Me.layoutControlItemtxtNumeroSolicitacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtNumeroSolicitacao.TextSize = New System.Drawing.Size(165, 13)
        '
        'layoutControlItembtnPesquisaEstoque
        '
        Me.layoutControlItembtnPesquisaEstoque.Control = Me.btnPesquisaEstoque
        Me.layoutControlItembtnPesquisaEstoque.CustomizationFormText = " "
        Me.layoutControlItembtnPesquisaEstoque.Location = New System.Drawing.Point(960, 24)
        Me.layoutControlItembtnPesquisaEstoque.MaxSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoque.MinSize = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoque.Name = "layoutControlItembtnPesquisaEstoque"
        Me.layoutControlItembtnPesquisaEstoque.Size = New System.Drawing.Size(36, 42)
        Me.layoutControlItembtnPesquisaEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEstoque.Text = " "
        Me.layoutControlItembtnPesquisaEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEstoque.TextSize = New System.Drawing.Size(165, 13)
        '
        'layoutControlItemgrdControlProdutosSolicitacao
        '
        Me.layoutControlItemgrdControlProdutosSolicitacao.Control = Me.grdControlProdutosSolicitacao
        Me.layoutControlItemgrdControlProdutosSolicitacao.CustomizationFormText = "layoutControlItemgrdControlProdutosSolicitacao"
        Me.layoutControlItemgrdControlProdutosSolicitacao.Location = New System.Drawing.Point(0, 223)
        Me.layoutControlItemgrdControlProdutosSolicitacao.Name = "layoutControlItemgrdControlProdutosSolicitacao"
        Me.layoutControlItemgrdControlProdutosSolicitacao.Size = New System.Drawing.Size(1002, 268)
        Me.layoutControlItemgrdControlProdutosSolicitacao.Text = "layoutControlItemgrdControlProdutosSolicitacao"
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
        Me.aba_SolicitacaoPendente.Size = New System.Drawing.Size(1002, 491)
        Me.aba_SolicitacaoPendente.Text = "Solicitações Pendentes"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.grpControlSolicitacoesPendentes)
        Me.LayoutControl3.Controls.Add(Me.grpControlProdutosSolicitacaoPendente)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.Root = Me.layoutControlGroupAbaSolicitacaoPendente
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl3.TabIndex = 18
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grpControlSolicitacoesPendentes
        '
        Me.grpControlSolicitacoesPendentes.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpControlSolicitacoesPendentes.Appearance.Options.UseFont = True
        Me.grpControlSolicitacoesPendentes.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpControlSolicitacoesPendentes.AppearanceCaption.Options.UseFont = True
        Me.grpControlSolicitacoesPendentes.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.grpControlSolicitacoesPendentes.Location = New System.Drawing.Point(2, 2)
        Me.grpControlSolicitacoesPendentes.Name = "grpControlSolicitacoesPendentes"
        Me.grpControlSolicitacoesPendentes.Size = New System.Drawing.Size(998, 245)
        Me.grpControlSolicitacoesPendentes.TabIndex = 15
        Me.grpControlSolicitacoesPendentes.Text = "Solicitações Pendentes"
        '
        'grdControlSolicitacoesPendentes
        '
        Me.grdControlSolicitacoesPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSolicitacoesPendentes.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Size = New System.Drawing.Size(994, 222)
        Me.grdControlSolicitacoesPendentes.TabIndex = 16
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        '
        'grdViewSolicitacoesPendentes
        '
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        Me.grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
        '
        'grpControlProdutosSolicitacaoPendente
        '
        Me.grpControlProdutosSolicitacaoPendente.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpControlProdutosSolicitacaoPendente.AppearanceCaption.Options.UseFont = True
        Me.grpControlProdutosSolicitacaoPendente.Controls.Add(Me.grdControlProdutosSolicitacaoPendente)
        Me.grpControlProdutosSolicitacaoPendente.Location = New System.Drawing.Point(2, 251)
        Me.grpControlProdutosSolicitacaoPendente.Name = "grpControlProdutosSolicitacaoPendente"
        Me.grpControlProdutosSolicitacaoPendente.Size = New System.Drawing.Size(998, 238)
        Me.grpControlProdutosSolicitacaoPendente.TabIndex = 17
        Me.grpControlProdutosSolicitacaoPendente.Text = "Produtos da Solicitação Pendente Selecionada."
        '
        'grdControlProdutosSolicitacaoPendente
        '
        Me.grdControlProdutosSolicitacaoPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosSolicitacaoPendente.Location = New System.Drawing.Point(2, 21)
        Me.grdControlProdutosSolicitacaoPendente.MainView = Me.grdViewProdutosSolicitacaoPendente
        Me.grdControlProdutosSolicitacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacaoPendente.Name = "grdControlProdutosSolicitacaoPendente"
        Me.grdControlProdutosSolicitacaoPendente.Size = New System.Drawing.Size(994, 215)
        Me.grdControlProdutosSolicitacaoPendente.TabIndex = 18
        Me.grdControlProdutosSolicitacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacaoPendente})
        '
        'grdViewProdutosSolicitacaoPendente
        '
        Me.grdViewProdutosSolicitacaoPendente.GridControl = Me.grdControlProdutosSolicitacaoPendente
        Me.grdViewProdutosSolicitacaoPendente.Name = "grdViewProdutosSolicitacaoPendente"
        Me.grdViewProdutosSolicitacaoPendente.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupAbaSolicitacaoPendente
        '
        Me.layoutControlGroupAbaSolicitacaoPendente.CustomizationFormText = "LayoutControlGroup5"
        Me.layoutControlGroupAbaSolicitacaoPendente.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupAbaSolicitacaoPendente.GroupBordersVisible = False
        Me.layoutControlGroupAbaSolicitacaoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdSolicitacoesPendentes, Me.layoutControlItemgrdProdutosSolicitacaoPendente})
        Me.layoutControlGroupAbaSolicitacaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupAbaSolicitacaoPendente.Name = "layoutControlGroupAbaSolicitacaoPendente"
        Me.layoutControlGroupAbaSolicitacaoPendente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupAbaSolicitacaoPendente.Size = New System.Drawing.Size(1002, 491)
        Me.layoutControlGroupAbaSolicitacaoPendente.Text = "layoutControlGroupAbaSolicitacaoPendente"
        Me.layoutControlGroupAbaSolicitacaoPendente.TextVisible = False
        '
        'layoutControlItemgrdSolicitacoesPendentes
        '
        Me.layoutControlItemgrdSolicitacoesPendentes.Control = Me.grpControlSolicitacoesPendentes
        Me.layoutControlItemgrdSolicitacoesPendentes.CustomizationFormText = "layoutControlItemgrdSolicitacoesPendentes"
        Me.layoutControlItemgrdSolicitacoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdSolicitacoesPendentes.Name = "layoutControlItemgrdSolicitacoesPendentes"
        Me.layoutControlItemgrdSolicitacoesPendentes.Size = New System.Drawing.Size(1002, 249)
        Me.layoutControlItemgrdSolicitacoesPendentes.Text = "layoutControlItemgrdSolicitacoesPendentes"
        Me.layoutControlItemgrdSolicitacoesPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdSolicitacoesPendentes.TextToControlDistance = 0
        Me.layoutControlItemgrdSolicitacoesPendentes.TextVisible = False
        '
        'layoutControlItemgrdProdutosSolicitacaoPendente
        '
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.Control = Me.grpControlProdutosSolicitacaoPendente
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.CustomizationFormText = "layoutControlItemgrdProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.Location = New System.Drawing.Point(0, 249)
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.Name = "layoutControlItemgrdProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.Size = New System.Drawing.Size(1002, 242)
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.Text = "layoutControlItemgrdProdutosSolicitacaoPendente"
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.TextToControlDistance = 0
        Me.layoutControlItemgrdProdutosSolicitacaoPendente.TextVisible = False
        '
        'aba_Favoritos
        '
        Me.aba_Favoritos.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Favoritos.Appearance.Header.Options.UseFont = True
        Me.aba_Favoritos.Controls.Add(Me.LayoutControl2)
        Me.aba_Favoritos.Image = CType(resources.GetObject("aba_Favoritos.Image"), System.Drawing.Image)
        Me.aba_Favoritos.Name = "aba_Favoritos"
        Me.aba_Favoritos.Size = New System.Drawing.Size(1002, 491)
        Me.aba_Favoritos.Text = "Favoritos"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutoFavorito)
        Me.LayoutControl2.Controls.Add(Me.txtTituloFavorito)
        Me.LayoutControl2.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl2.Controls.Add(Me.btnGravarTituloFavorito)
        Me.LayoutControl2.Controls.Add(Me.LabelControl1)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup3
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl2.TabIndex = 4
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutoFavorito
        '
        Me.grdControlProdutoFavorito.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlProdutoFavorito.Location = New System.Drawing.Point(5, 277)
        Me.grdControlProdutoFavorito.MainView = Me.grdViewProdutoFavorito
        Me.grdControlProdutoFavorito.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoFavorito.Name = "grdControlProdutoFavorito"
        Me.grdControlProdutoFavorito.Size = New System.Drawing.Size(992, 209)
        Me.grdControlProdutoFavorito.TabIndex = 16
        Me.grdControlProdutoFavorito.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoFavorito})
        '
        'grdViewProdutoFavorito
        '
        Me.grdViewProdutoFavorito.GridControl = Me.grdControlProdutoFavorito
        Me.grdViewProdutoFavorito.Name = "grdViewProdutoFavorito"
        Me.grdViewProdutoFavorito.OptionsView.ShowGroupPanel = False
        '
        'txtTituloFavorito
        '
        Me.txtTituloFavorito.Location = New System.Drawing.Point(5, 42)
        Me.txtTituloFavorito.MenuManager = Me.RibbonControl1
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloFavorito.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTituloFavorito.Properties.MaxLength = 100
        Me.txtTituloFavorito.Size = New System.Drawing.Size(956, 20)
        Me.txtTituloFavorito.StyleController = Me.LayoutControl2
        Me.txtTituloFavorito.TabIndex = 13
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlFavoritos.Location = New System.Drawing.Point(5, 68)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(992, 205)
        Me.grdControlFavoritos.TabIndex = 0
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        Me.grdViewFavoritos.OptionsView.ShowGroupPanel = False
        '
        'btnGravarTituloFavorito
        '
        Me.btnGravarTituloFavorito.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravarTituloFavorito.Appearance.Options.UseFont = True
        Me.btnGravarTituloFavorito.Image = CType(resources.GetObject("btnGravarTituloFavorito.Image"), System.Drawing.Image)
        Me.btnGravarTituloFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGravarTituloFavorito.Location = New System.Drawing.Point(965, 42)
        Me.btnGravarTituloFavorito.Name = "btnGravarTituloFavorito"
        Me.btnGravarTituloFavorito.Size = New System.Drawing.Size(32, 22)
        Me.btnGravarTituloFavorito.StyleController = Me.LayoutControl2
        Me.btnGravarTituloFavorito.TabIndex = 15
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(5, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl1.StyleController = Me.LayoutControl2
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = " Título do Favorito"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupFavoritos})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'layoutControlGroupFavoritos
        '
        Me.layoutControlGroupFavoritos.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupFavoritos.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupFavoritos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupFavoritos.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupFavoritos.CustomizationFormText = "Favoritos"
        Me.layoutControlGroupFavoritos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemlblTituloFavoritos, Me.layoutControlItemTituloFavorito, Me.layoutControlItembtnGravarFavoritos, Me.layoutControlItemFavoritos, Me.layoutControlItemProdutoFavorito})
        Me.layoutControlGroupFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupFavoritos.Name = "layoutControlGroupFavoritos"
        Me.layoutControlGroupFavoritos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupFavoritos.Size = New System.Drawing.Size(1002, 491)
        Me.layoutControlGroupFavoritos.Text = "Favoritos"
        '
        'layoutControlItemlblTituloFavoritos
        '
        Me.layoutControlItemlblTituloFavoritos.Control = Me.LabelControl1
        Me.layoutControlItemlblTituloFavoritos.CustomizationFormText = "LayoutControlItem2"
        Me.layoutControlItemlblTituloFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemlblTituloFavoritos.Name = "layoutControlItemlblTituloFavoritos"
        Me.layoutControlItemlblTituloFavoritos.Size = New System.Drawing.Size(996, 17)
        Me.layoutControlItemlblTituloFavoritos.Text = "layoutControlItemlblTituloFavoritos"
        Me.layoutControlItemlblTituloFavoritos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblTituloFavoritos.TextToControlDistance = 0
        Me.layoutControlItemlblTituloFavoritos.TextVisible = False
        '
        'layoutControlItemTituloFavorito
        '
        Me.layoutControlItemTituloFavorito.Control = Me.txtTituloFavorito
        Me.layoutControlItemTituloFavorito.CustomizationFormText = "layoutControlItemTituloFavorito"
        Me.layoutControlItemTituloFavorito.Location = New System.Drawing.Point(0, 17)
        Me.layoutControlItemTituloFavorito.Name = "layoutControlItemTituloFavorito"
        Me.layoutControlItemTituloFavorito.Size = New System.Drawing.Size(960, 26)
        Me.layoutControlItemTituloFavorito.Text = "layoutControlItemTituloFavorito"
        Me.layoutControlItemTituloFavorito.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTituloFavorito.TextToControlDistance = 0
        Me.layoutControlItemTituloFavorito.TextVisible = False
        '
        'layoutControlItembtnGravarFavoritos
        '
        Me.layoutControlItembtnGravarFavoritos.Control = Me.btnGravarTituloFavorito
        Me.layoutControlItembtnGravarFavoritos.CustomizationFormText = "LayoutControlItem3"
        Me.layoutControlItembtnGravarFavoritos.Location = New System.Drawing.Point(960, 17)
        Me.layoutControlItembtnGravarFavoritos.MaxSize = New System.Drawing.Size(36, 26)
        Me.layoutControlItembtnGravarFavoritos.MinSize = New System.Drawing.Size(36, 26)
        Me.layoutControlItembtnGravarFavoritos.Name = "layoutControlItembtnGravarFavoritos"
        Me.layoutControlItembtnGravarFavoritos.Size = New System.Drawing.Size(36, 26)
        Me.layoutControlItembtnGravarFavoritos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnGravarFavoritos.Text = "layoutControlItembtnGravarFavoritos"
        Me.layoutControlItembtnGravarFavoritos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItembtnGravarFavoritos.TextToControlDistance = 0
        Me.layoutControlItembtnGravarFavoritos.TextVisible = False
        '
        'layoutControlItemFavoritos
        '
        Me.layoutControlItemFavoritos.Control = Me.grdControlFavoritos
        Me.layoutControlItemFavoritos.CustomizationFormText = "layoutControlItemFavoritos"
        Me.layoutControlItemFavoritos.Location = New System.Drawing.Point(0, 43)
        Me.layoutControlItemFavoritos.Name = "layoutControlItemFavoritos"
        Me.layoutControlItemFavoritos.Size = New System.Drawing.Size(996, 209)
        Me.layoutControlItemFavoritos.Text = "layoutControlItemFavoritos"
        Me.layoutControlItemFavoritos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemFavoritos.TextToControlDistance = 0
        Me.layoutControlItemFavoritos.TextVisible = False
        '
        'layoutControlItemProdutoFavorito
        '
        Me.layoutControlItemProdutoFavorito.Control = Me.grdControlProdutoFavorito
        Me.layoutControlItemProdutoFavorito.CustomizationFormText = "layoutControlItemProdutoFavorito"
        Me.layoutControlItemProdutoFavorito.Location = New System.Drawing.Point(0, 252)
        Me.layoutControlItemProdutoFavorito.Name = "layoutControlItemProdutoFavorito"
        Me.layoutControlItemProdutoFavorito.Size = New System.Drawing.Size(996, 213)
        Me.layoutControlItemProdutoFavorito.Text = "layoutControlItemProdutoFavorito"
        Me.layoutControlItemProdutoFavorito.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemProdutoFavorito.TextToControlDistance = 0
        Me.layoutControlItemProdutoFavorito.TextVisible = False
        '
        'aba_SolicitacaoRealizadas
        '
        Me.aba_SolicitacaoRealizadas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_SolicitacaoRealizadas.Appearance.Header.Options.UseFont = True
        Me.aba_SolicitacaoRealizadas.Controls.Add(Me.LayoutControl1)
        Me.aba_SolicitacaoRealizadas.Image = CType(resources.GetObject("aba_SolicitacaoRealizadas.Image"), System.Drawing.Image)
        Me.aba_SolicitacaoRealizadas.Name = "aba_SolicitacaoRealizadas"
        Me.aba_SolicitacaoRealizadas.Size = New System.Drawing.Size(1002, 491)
        Me.aba_SolicitacaoRealizadas.Text = "Solicitações Realizadas"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutosSolicitacoesRealizadas)
        Me.LayoutControl1.Controls.Add(Me.grdControlSolicitacoesRealizadas)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.layoutControlGroupAbaSolicitacoesRealizadas
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlProdutosSolicitacoesRealizadas
        '
        Me.grdControlProdutosSolicitacoesRealizadas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 320)
        Me.grdControlProdutosSolicitacoesRealizadas.MainView = Me.grdViewProdutosSolicitacoesRealizadas
        Me.grdControlProdutosSolicitacoesRealizadas.Margin = New System.Windows.Forms.Padding(0)
        Me.grdControlProdutosSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacoesRealizadas.Name = "grdControlProdutosSolicitacoesRealizadas"
        Me.grdControlProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 166)
        Me.grdControlProdutosSolicitacoesRealizadas.TabIndex = 5
        Me.grdControlProdutosSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacoesRealizadas})
        '
        'grdViewProdutosSolicitacoesRealizadas
        '
        Me.grdViewProdutosSolicitacoesRealizadas.GridControl = Me.grdControlProdutosSolicitacoesRealizadas
        Me.grdViewProdutosSolicitacoesRealizadas.Name = "grdViewProdutosSolicitacoesRealizadas"
        '
        'grdControlSolicitacoesRealizadas
        '
        Me.grdControlSolicitacoesRealizadas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlSolicitacoesRealizadas.Location = New System.Drawing.Point(5, 24)
        Me.grdControlSolicitacoesRealizadas.MainView = Me.grdViewSolicitacoesRealizadas
        Me.grdControlSolicitacoesRealizadas.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesRealizadas.Name = "grdControlSolicitacoesRealizadas"
        Me.grdControlSolicitacoesRealizadas.Size = New System.Drawing.Size(992, 267)
        Me.grdControlSolicitacoesRealizadas.TabIndex = 4
        Me.grdControlSolicitacoesRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesRealizadas})
        '
        'grdViewSolicitacoesRealizadas
        '
        Me.grdViewSolicitacoesRealizadas.GridControl = Me.grdControlSolicitacoesRealizadas
        Me.grdViewSolicitacoesRealizadas.Name = "grdViewSolicitacoesRealizadas"
        '
        'layoutControlGroupAbaSolicitacoesRealizadas
        '
        Me.layoutControlGroupAbaSolicitacoesRealizadas.CustomizationFormText = "layoutControlGroupSolicitacoesRealizadas"
        Me.layoutControlGroupAbaSolicitacoesRealizadas.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupAbaSolicitacoesRealizadas.GroupBordersVisible = False
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupSolicitacoesRealizadas, Me.layoutControlGroupProdutosSolicitacoesRealizadas})
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Name = "layoutControlGroupAbaSolicitacoesRealizadas"
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Size = New System.Drawing.Size(1002, 491)
        Me.layoutControlGroupAbaSolicitacoesRealizadas.Text = "layoutControlGroupAbaSolicitacoesRealizadas"
        Me.layoutControlGroupAbaSolicitacoesRealizadas.TextVisible = False
        '
        'layoutControlGroupSolicitacoesRealizadas
        '
        Me.layoutControlGroupSolicitacoesRealizadas.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupSolicitacoesRealizadas.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupSolicitacoesRealizadas.CustomizationFormText = "Solicitações Realizadas"
        Me.layoutControlGroupSolicitacoesRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdSolicitacoesRealizadas})
        Me.layoutControlGroupSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupSolicitacoesRealizadas.Name = "layoutControlGroupSolicitacoesRealizadas"
        Me.layoutControlGroupSolicitacoesRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupSolicitacoesRealizadas.Size = New System.Drawing.Size(1002, 296)
        Me.layoutControlGroupSolicitacoesRealizadas.Text = "Solicitações Realizadas"
        '
        'layoutControlItemgrdSolicitacoesRealizadas
        '
        Me.layoutControlItemgrdSolicitacoesRealizadas.Control = Me.grdControlSolicitacoesRealizadas
        Me.layoutControlItemgrdSolicitacoesRealizadas.CustomizationFormText = "layoutControlItemSolicitacoesRealizadas"
        Me.layoutControlItemgrdSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdSolicitacoesRealizadas.Name = "layoutControlItemgrdSolicitacoesRealizadas"
        Me.layoutControlItemgrdSolicitacoesRealizadas.Size = New System.Drawing.Size(996, 271)
        Me.layoutControlItemgrdSolicitacoesRealizadas.Text = "layoutControlItemgrdSolicitacoesRealizadas"
        Me.layoutControlItemgrdSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdSolicitacoesRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdSolicitacoesRealizadas.TextVisible = False
        '
        'layoutControlGroupProdutosSolicitacoesRealizadas
        '
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.CustomizationFormText = "Produtos Solicitações Realizadas"
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdProdutosSolicitacoesRealizadas})
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 296)
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Name = "layoutControlGroupProdutosSolicitacoesRealizadas"
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(1002, 195)
        Me.layoutControlGroupProdutosSolicitacoesRealizadas.Text = "Produtos Solicitações Realizadas"
        '
        'layoutControlItemgrdProdutosSolicitacoesRealizadas
        '
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.Control = Me.grdControlProdutosSolicitacoesRealizadas
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.CustomizationFormText = "layoutControlItemProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.Name = "layoutControlItemgrdProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.Size = New System.Drawing.Size(996, 170)
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.Text = "layoutControlItemgrdProdutosSolicitacoesRealizadas"
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.TextToControlDistance = 0
        Me.layoutControlItemgrdProdutosSolicitacoesRealizadas.TextVisible = False
        '
        'frm_solicitacao_compras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.tabControlSolicitacao)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "frm_solicitacao_compras"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Solicitação de Compras"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlSolicitacao.ResumeLayout(False)
        Me.aba_Solicitacao.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantidadeSolicitacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgTipoUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupAbaSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCamposSolicitacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtFator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtNumeroSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosSolicitacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_SolicitacaoPendente.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grpControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlSolicitacoesPendentes.ResumeLayout(False)
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlProdutosSolicitacaoPendente.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupAbaSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_Favoritos.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutoFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblTituloFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTituloFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnGravarFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemProdutoFavorito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_SolicitacaoRealizadas.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupAbaSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdProdutosSolicitacoesRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
