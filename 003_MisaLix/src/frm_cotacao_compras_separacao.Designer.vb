Partial Class frm_cotacao_compras_separacao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cotacao_compras_separacao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerarPedido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRealizaSeparacaoItensSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.rpOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlTotaisProdutosFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTotaisProdutosFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpProdutosSeparados = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosSeparados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSeparados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpSolicitacoes = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSolicitacoesCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpProdutoCotacoesPedidosAutorizadas = New DevExpress.XtraEditors.GroupControl()
        Me.prgPanelCarregaProdutosSolitacao = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdControlProdutosCotacoesAutorizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCotacoesAutorizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpOpcaoLancamento = New DevExpress.XtraEditors.GroupControl()
        Me.lblDescricaoProdutoSeparacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuantidadeProdutoSeparacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuantidadePendente = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidadeProdutoSeparacao = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdPendenteProdutoLancamento = New DevExpress.XtraEditors.LabelControl()
        Me.txtUnidadeProdutoLancamento = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoProdutoLancamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigoProdutoSeparacao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnGravaSeparacao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQuantidadeProdutoLancamento = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoProdutoLancamento = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtObservacaoCotacaoAutorizada = New DevExpress.XtraEditors.MemoEdit()
        Me.cboEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlOpcaoLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlProdutosCotacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlSolicitacoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlProdutosSeparadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlTotaisProdutosFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTotaisProdutosFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProdutosSeparados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProdutosSeparados.SuspendLayout()
        CType(Me.grdControlProdutosSeparados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSeparados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSolicitacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSolicitacoes.SuspendLayout()
        CType(Me.grdControlSolicitacoesCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpProdutoCotacoesPedidosAutorizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpProdutoCotacoesPedidosAutorizadas.SuspendLayout()
        CType(Me.grdControlProdutosCotacoesAutorizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosCotacoesAutorizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOpcaoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOpcaoLancamento.SuspendLayout()
        CType(Me.txtQuantidadeProdutoLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProdutoLancamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacaoCotacaoAutorizada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlOpcaoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlProdutosCotacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlSolicitacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlProdutosSeparadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerarPedido, Me.btnVoltar, Me.bsItemGw, Me.btnImprimir, Me.btnRealizaSeparacaoItensSolicitacao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpOperacao})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(999, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGerarPedido
        '
        Me.btnGerarPedido.Caption = "Gerar Pedido (F5)"
        Me.btnGerarPedido.Glyph = CType(resources.GetObject("btnGerarPedido.Glyph"), System.Drawing.Image)
        Me.btnGerarPedido.Id = 1
        Me.btnGerarPedido.LargeGlyph = CType(resources.GetObject("btnGerarPedido.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarPedido.Name = "btnGerarPedido"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 2
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 3
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnRealizaSeparacaoItensSolicitacao
        '
        Me.btnRealizaSeparacaoItensSolicitacao.Caption = "Realiza Separação Solicitação"
        Me.btnRealizaSeparacaoItensSolicitacao.Glyph = CType(resources.GetObject("btnRealizaSeparacaoItensSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnRealizaSeparacaoItensSolicitacao.Id = 5
        Me.btnRealizaSeparacaoItensSolicitacao.LargeGlyph = CType(resources.GetObject("btnRealizaSeparacaoItensSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnRealizaSeparacaoItensSolicitacao.Name = "btnRealizaSeparacaoItensSolicitacao"
        ToolTipTitleItem1.Text = "Realiza Separação Solicitação"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Realiza a separação da quantidade de itens da solicitação no pedido para as loja " & _
            "informadas."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnRealizaSeparacaoItensSolicitacao.SuperTip = SuperToolTip1
        '
        'rpOperacao
        '
        Me.rpOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4, Me.RibbonPageGroup3, Me.RibbonPageGroup2})
        Me.rpOperacao.Name = "rpOperacao"
        Me.rpOperacao.Text = "Operação"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerarPedido)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnRealizaSeparacaoItensSolicitacao)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGw)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(999, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdControlTotaisProdutosFornecedores)
        Me.LayoutControl1.Controls.Add(Me.grpProdutosSeparados)
        Me.LayoutControl1.Controls.Add(Me.grpSolicitacoes)
        Me.LayoutControl1.Controls.Add(Me.grpProdutoCotacoesPedidosAutorizadas)
        Me.LayoutControl1.Controls.Add(Me.grpOpcaoLancamento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(282, 245, 411, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(999, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlTotaisProdutosFornecedores
        '
        Me.grdControlTotaisProdutosFornecedores.Location = New System.Drawing.Point(842, 452)
        Me.grdControlTotaisProdutosFornecedores.MainView = Me.grdViewTotaisProdutosFornecedores
        Me.grdControlTotaisProdutosFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlTotaisProdutosFornecedores.Name = "grdControlTotaisProdutosFornecedores"
        Me.grdControlTotaisProdutosFornecedores.Size = New System.Drawing.Size(152, 133)
        Me.grdControlTotaisProdutosFornecedores.TabIndex = 15
        Me.grdControlTotaisProdutosFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTotaisProdutosFornecedores})
        '
        'grdViewTotaisProdutosFornecedores
        '
        Me.grdViewTotaisProdutosFornecedores.GridControl = Me.grdControlTotaisProdutosFornecedores
        Me.grdViewTotaisProdutosFornecedores.Name = "grdViewTotaisProdutosFornecedores"
        Me.grdViewTotaisProdutosFornecedores.OptionsView.ShowGroupPanel = False
        '
        'grpProdutosSeparados
        '
        Me.grpProdutosSeparados.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProdutosSeparados.AppearanceCaption.Options.UseFont = True
        Me.grpProdutosSeparados.Controls.Add(Me.grdControlProdutosSeparados)
        Me.grpProdutosSeparados.Location = New System.Drawing.Point(2, 430)
        Me.grpProdutosSeparados.Name = "grpProdutosSeparados"
        Me.grpProdutosSeparados.Size = New System.Drawing.Size(833, 158)
        Me.grpProdutosSeparados.TabIndex = 13
        Me.grpProdutosSeparados.Text = "Produtos Separados"
        '
        'grdControlProdutosSeparados
        '
        Me.grdControlProdutosSeparados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosSeparados.Location = New System.Drawing.Point(2, 21)
        Me.grdControlProdutosSeparados.MainView = Me.grdViewProdutosSeparados
        Me.grdControlProdutosSeparados.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSeparados.Name = "grdControlProdutosSeparados"
        Me.grdControlProdutosSeparados.Size = New System.Drawing.Size(829, 135)
        Me.grdControlProdutosSeparados.TabIndex = 14
        Me.grdControlProdutosSeparados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSeparados})
        '
        'grdViewProdutosSeparados
        '
        Me.grdViewProdutosSeparados.GridControl = Me.grdControlProdutosSeparados
        Me.grdViewProdutosSeparados.Name = "grdViewProdutosSeparados"
        Me.grdViewProdutosSeparados.OptionsView.ShowGroupPanel = False
        '
        'grpSolicitacoes
        '
        Me.grpSolicitacoes.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSolicitacoes.AppearanceCaption.Options.UseFont = True
        Me.grpSolicitacoes.Controls.Add(Me.grdControlSolicitacoesCotacao)
        Me.grpSolicitacoes.Location = New System.Drawing.Point(2, 271)
        Me.grpSolicitacoes.Name = "grpSolicitacoes"
        Me.grpSolicitacoes.Size = New System.Drawing.Size(995, 155)
        Me.grpSolicitacoes.TabIndex = 11
        Me.grpSolicitacoes.Text = "Solicitações"
        '
        'grdControlSolicitacoesCotacao
        '
        Me.grdControlSolicitacoesCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSolicitacoesCotacao.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSolicitacoesCotacao.MainView = Me.grdViewSolicitacoesCotacao
        Me.grdControlSolicitacoesCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesCotacao.Name = "grdControlSolicitacoesCotacao"
        Me.grdControlSolicitacoesCotacao.Size = New System.Drawing.Size(991, 132)
        Me.grdControlSolicitacoesCotacao.TabIndex = 12
        Me.grdControlSolicitacoesCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesCotacao})
        '
        'grdViewSolicitacoesCotacao
        '
        Me.grdViewSolicitacoesCotacao.GridControl = Me.grdControlSolicitacoesCotacao
        Me.grdViewSolicitacoesCotacao.Name = "grdViewSolicitacoesCotacao"
        Me.grdViewSolicitacoesCotacao.OptionsView.ShowGroupPanel = False
        '
        'grpProdutoCotacoesPedidosAutorizadas
        '
        Me.grpProdutoCotacoesPedidosAutorizadas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProdutoCotacoesPedidosAutorizadas.Appearance.Options.UseFont = True
        Me.grpProdutoCotacoesPedidosAutorizadas.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProdutoCotacoesPedidosAutorizadas.AppearanceCaption.Options.UseFont = True
        Me.grpProdutoCotacoesPedidosAutorizadas.Controls.Add(Me.prgPanelCarregaProdutosSolitacao)
        Me.grpProdutoCotacoesPedidosAutorizadas.Controls.Add(Me.grdControlProdutosCotacoesAutorizadas)
        Me.grpProdutoCotacoesPedidosAutorizadas.Location = New System.Drawing.Point(2, 110)
        Me.grpProdutoCotacoesPedidosAutorizadas.Name = "grpProdutoCotacoesPedidosAutorizadas"
        Me.grpProdutoCotacoesPedidosAutorizadas.Size = New System.Drawing.Size(995, 157)
        Me.grpProdutoCotacoesPedidosAutorizadas.TabIndex = 9
        Me.grpProdutoCotacoesPedidosAutorizadas.Text = "Produtos das Cotações com Pedidos Autorizados"
        '
        'prgPanelCarregaProdutosSolitacao
        '
        Me.prgPanelCarregaProdutosSolitacao.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgPanelCarregaProdutosSolitacao.Appearance.Options.UseBackColor = True
        Me.prgPanelCarregaProdutosSolitacao.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgPanelCarregaProdutosSolitacao.AppearanceCaption.Options.UseFont = True
        Me.prgPanelCarregaProdutosSolitacao.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgPanelCarregaProdutosSolitacao.AppearanceDescription.Options.UseFont = True
        Me.prgPanelCarregaProdutosSolitacao.Caption = "Processando"
        Me.prgPanelCarregaProdutosSolitacao.Location = New System.Drawing.Point(363, 63)
        Me.prgPanelCarregaProdutosSolitacao.Name = "prgPanelCarregaProdutosSolitacao"
        Me.prgPanelCarregaProdutosSolitacao.Size = New System.Drawing.Size(246, 66)
        Me.prgPanelCarregaProdutosSolitacao.TabIndex = 11
        Me.prgPanelCarregaProdutosSolitacao.Text = "ProgressPanel1"
        Me.prgPanelCarregaProdutosSolitacao.Visible = False
        '
        'grdControlProdutosCotacoesAutorizadas
        '
        Me.grdControlProdutosCotacoesAutorizadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosCotacoesAutorizadas.Location = New System.Drawing.Point(2, 21)
        Me.grdControlProdutosCotacoesAutorizadas.MainView = Me.grdViewProdutosCotacoesAutorizadas
        Me.grdControlProdutosCotacoesAutorizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCotacoesAutorizadas.Name = "grdControlProdutosCotacoesAutorizadas"
        Me.grdControlProdutosCotacoesAutorizadas.Size = New System.Drawing.Size(991, 134)
        Me.grdControlProdutosCotacoesAutorizadas.TabIndex = 10
        Me.grdControlProdutosCotacoesAutorizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCotacoesAutorizadas})
        '
        'grdViewProdutosCotacoesAutorizadas
        '
        Me.grdViewProdutosCotacoesAutorizadas.GridControl = Me.grdControlProdutosCotacoesAutorizadas
        Me.grdViewProdutosCotacoesAutorizadas.Name = "grdViewProdutosCotacoesAutorizadas"
        Me.grdViewProdutosCotacoesAutorizadas.OptionsView.ShowGroupPanel = False
        '
        'grpOpcaoLancamento
        '
        Me.grpOpcaoLancamento.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOpcaoLancamento.AppearanceCaption.Options.UseFont = True
        Me.grpOpcaoLancamento.Controls.Add(Me.lblDescricaoProdutoSeparacao)
        Me.grpOpcaoLancamento.Controls.Add(Me.lblQuantidadeProdutoSeparacao)
        Me.grpOpcaoLancamento.Controls.Add(Me.lblQuantidadePendente)
        Me.grpOpcaoLancamento.Controls.Add(Me.lblUnidadeProdutoSeparacao)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtQtdPendenteProdutoLancamento)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtUnidadeProdutoLancamento)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtDescricaoProdutoLancamento)
        Me.grpOpcaoLancamento.Controls.Add(Me.lblCodigoProdutoSeparacao)
        Me.grpOpcaoLancamento.Controls.Add(Me.LabelControl3)
        Me.grpOpcaoLancamento.Controls.Add(Me.btnGravaSeparacao)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtQuantidadeProdutoLancamento)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtCodigoProdutoLancamento)
        Me.grpOpcaoLancamento.Controls.Add(Me.LabelControl2)
        Me.grpOpcaoLancamento.Controls.Add(Me.txtObservacaoCotacaoAutorizada)
        Me.grpOpcaoLancamento.Controls.Add(Me.cboEmpresa)
        Me.grpOpcaoLancamento.Location = New System.Drawing.Point(2, 2)
        Me.grpOpcaoLancamento.MaximumSize = New System.Drawing.Size(0, 104)
        Me.grpOpcaoLancamento.MinimumSize = New System.Drawing.Size(994, 104)
        Me.grpOpcaoLancamento.Name = "grpOpcaoLancamento"
        Me.grpOpcaoLancamento.Size = New System.Drawing.Size(995, 104)
        Me.grpOpcaoLancamento.TabIndex = 0
        Me.grpOpcaoLancamento.TabStop = True
        Me.grpOpcaoLancamento.Text = "Opções de Lançamento"
        '
        'lblDescricaoProdutoSeparacao
        '
        Me.lblDescricaoProdutoSeparacao.Location = New System.Drawing.Point(345, 66)
        Me.lblDescricaoProdutoSeparacao.Name = "lblDescricaoProdutoSeparacao"
        Me.lblDescricaoProdutoSeparacao.Size = New System.Drawing.Size(46, 13)
        Me.lblDescricaoProdutoSeparacao.TabIndex = 38
        Me.lblDescricaoProdutoSeparacao.Text = "Descrição"
        '
        'lblQuantidadeProdutoSeparacao
        '
        Me.lblQuantidadeProdutoSeparacao.Location = New System.Drawing.Point(904, 66)
        Me.lblQuantidadeProdutoSeparacao.Name = "lblQuantidadeProdutoSeparacao"
        Me.lblQuantidadeProdutoSeparacao.Size = New System.Drawing.Size(22, 13)
        Me.lblQuantidadeProdutoSeparacao.TabIndex = 37
        Me.lblQuantidadeProdutoSeparacao.Text = "Qtd."
        '
        'lblQuantidadePendente
        '
        Me.lblQuantidadePendente.Location = New System.Drawing.Point(725, 66)
        Me.lblQuantidadePendente.Name = "lblQuantidadePendente"
        Me.lblQuantidadePendente.Size = New System.Drawing.Size(71, 13)
        Me.lblQuantidadePendente.TabIndex = 36
        Me.lblQuantidadePendente.Text = "Qtd. Pendente"
        '
        'lblUnidadeProdutoSeparacao
        '
        Me.lblUnidadeProdutoSeparacao.Location = New System.Drawing.Point(832, 66)
        Me.lblUnidadeProdutoSeparacao.Name = "lblUnidadeProdutoSeparacao"
        Me.lblUnidadeProdutoSeparacao.Size = New System.Drawing.Size(23, 13)
        Me.lblUnidadeProdutoSeparacao.TabIndex = 35
        Me.lblUnidadeProdutoSeparacao.Text = "Und."
        '
        'txtQtdPendenteProdutoLancamento
        '
        Me.txtQtdPendenteProdutoLancamento.Appearance.BackColor = System.Drawing.Color.White
        Me.txtQtdPendenteProdutoLancamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdPendenteProdutoLancamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtQtdPendenteProdutoLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtQtdPendenteProdutoLancamento.Location = New System.Drawing.Point(725, 79)
        Me.txtQtdPendenteProdutoLancamento.Name = "txtQtdPendenteProdutoLancamento"
        Me.txtQtdPendenteProdutoLancamento.Size = New System.Drawing.Size(101, 21)
        Me.txtQtdPendenteProdutoLancamento.TabIndex = 5
        '
        'txtUnidadeProdutoLancamento
        '
        Me.txtUnidadeProdutoLancamento.Appearance.BackColor = System.Drawing.Color.White
        Me.txtUnidadeProdutoLancamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtUnidadeProdutoLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtUnidadeProdutoLancamento.Location = New System.Drawing.Point(832, 79)
        Me.txtUnidadeProdutoLancamento.Name = "txtUnidadeProdutoLancamento"
        Me.txtUnidadeProdutoLancamento.Size = New System.Drawing.Size(66, 21)
        Me.txtUnidadeProdutoLancamento.TabIndex = 6
        '
        'txtDescricaoProdutoLancamento
        '
        Me.txtDescricaoProdutoLancamento.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoProdutoLancamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtDescricaoProdutoLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.txtDescricaoProdutoLancamento.Location = New System.Drawing.Point(345, 79)
        Me.txtDescricaoProdutoLancamento.Name = "txtDescricaoProdutoLancamento"
        Me.txtDescricaoProdutoLancamento.Size = New System.Drawing.Size(374, 21)
        Me.txtDescricaoProdutoLancamento.TabIndex = 4
        '
        'lblCodigoProdutoSeparacao
        '
        Me.lblCodigoProdutoSeparacao.Location = New System.Drawing.Point(293, 66)
        Me.lblCodigoProdutoSeparacao.Name = "lblCodigoProdutoSeparacao"
        Me.lblCodigoProdutoSeparacao.Size = New System.Drawing.Size(33, 13)
        Me.lblCodigoProdutoSeparacao.TabIndex = 31
        Me.lblCodigoProdutoSeparacao.Text = "Código"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 26)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "Observação"
        '
        'btnGravaSeparacao
        '
        Me.btnGravaSeparacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravaSeparacao.Appearance.Options.UseFont = True
        Me.btnGravaSeparacao.Image = CType(resources.GetObject("btnGravaSeparacao.Image"), System.Drawing.Image)
        Me.btnGravaSeparacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaSeparacao.Location = New System.Drawing.Point(957, 77)
        Me.btnGravaSeparacao.Name = "btnGravaSeparacao"
        Me.btnGravaSeparacao.Size = New System.Drawing.Size(34, 23)
        Me.btnGravaSeparacao.TabIndex = 8
        '
        'txtQuantidadeProdutoLancamento
        '
        Me.txtQuantidadeProdutoLancamento.Location = New System.Drawing.Point(904, 80)
        Me.txtQuantidadeProdutoLancamento.MenuManager = Me.RibbonControl1
        Me.txtQuantidadeProdutoLancamento.Name = "txtQuantidadeProdutoLancamento"
        Me.txtQuantidadeProdutoLancamento.Properties.MaxLength = 15
        Me.txtQuantidadeProdutoLancamento.Size = New System.Drawing.Size(47, 20)
        Me.txtQuantidadeProdutoLancamento.TabIndex = 7
        '
        'txtCodigoProdutoLancamento
        '
        Me.txtCodigoProdutoLancamento.EnterMoveNextControl = True
        Me.txtCodigoProdutoLancamento.Location = New System.Drawing.Point(293, 80)
        Me.txtCodigoProdutoLancamento.MenuManager = Me.RibbonControl1
        Me.txtCodigoProdutoLancamento.Name = "txtCodigoProdutoLancamento"
        Me.txtCodigoProdutoLancamento.Properties.MaxLength = 10
        Me.txtCodigoProdutoLancamento.Size = New System.Drawing.Size(46, 20)
        Me.txtCodigoProdutoLancamento.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(293, 26)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Empresa"
        '
        'txtObservacaoCotacaoAutorizada
        '
        Me.txtObservacaoCotacaoAutorizada.Location = New System.Drawing.Point(5, 45)
        Me.txtObservacaoCotacaoAutorizada.MenuManager = Me.RibbonControl1
        Me.txtObservacaoCotacaoAutorizada.Name = "txtObservacaoCotacaoAutorizada"
        Me.txtObservacaoCotacaoAutorizada.Size = New System.Drawing.Size(282, 54)
        Me.txtObservacaoCotacaoAutorizada.TabIndex = 1
        Me.txtObservacaoCotacaoAutorizada.UseOptimizedRendering = True
        '
        'cboEmpresa
        '
        Me.cboEmpresa.EnterMoveNextControl = True
        Me.cboEmpresa.Location = New System.Drawing.Point(293, 43)
        Me.cboEmpresa.MenuManager = Me.RibbonControl1
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboEmpresa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboEmpresa.Size = New System.Drawing.Size(697, 20)
        Me.cboEmpresa.TabIndex = 2
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlOpcaoLancamento, Me.layoutControlProdutosCotacao, Me.layoutControlSolicitacoes, Me.layoutControlProdutosSeparadas, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(999, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layoutControlOpcaoLancamento
        '
        Me.layoutControlOpcaoLancamento.Control = Me.grpOpcaoLancamento
        Me.layoutControlOpcaoLancamento.CustomizationFormText = "layoutControlOpcaoLancamento"
        Me.layoutControlOpcaoLancamento.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlOpcaoLancamento.Name = "layoutControlOpcaoLancamento"
        Me.layoutControlOpcaoLancamento.Size = New System.Drawing.Size(999, 108)
        Me.layoutControlOpcaoLancamento.Text = "layoutControlOpcaoLancamento"
        Me.layoutControlOpcaoLancamento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlOpcaoLancamento.TextToControlDistance = 0
        Me.layoutControlOpcaoLancamento.TextVisible = False
        '
        'layoutControlProdutosCotacao
        '
        Me.layoutControlProdutosCotacao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlProdutosCotacao.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlProdutosCotacao.Control = Me.grpProdutoCotacoesPedidosAutorizadas
        Me.layoutControlProdutosCotacao.CustomizationFormText = "layoutControlProdutosCotacao"
        Me.layoutControlProdutosCotacao.Location = New System.Drawing.Point(0, 108)
        Me.layoutControlProdutosCotacao.Name = "layoutControlProdutosCotacao"
        Me.layoutControlProdutosCotacao.Size = New System.Drawing.Size(999, 161)
        Me.layoutControlProdutosCotacao.Text = "layoutControlProdutosCotacao"
        Me.layoutControlProdutosCotacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlProdutosCotacao.TextToControlDistance = 0
        Me.layoutControlProdutosCotacao.TextVisible = False
        '
        'layoutControlSolicitacoes
        '
        Me.layoutControlSolicitacoes.Control = Me.grpSolicitacoes
        Me.layoutControlSolicitacoes.CustomizationFormText = "layoutControlSolicitacoes"
        Me.layoutControlSolicitacoes.Location = New System.Drawing.Point(0, 269)
        Me.layoutControlSolicitacoes.Name = "layoutControlSolicitacoes"
        Me.layoutControlSolicitacoes.Size = New System.Drawing.Size(999, 159)
        Me.layoutControlSolicitacoes.Text = "layoutControlSolicitacoes"
        Me.layoutControlSolicitacoes.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlSolicitacoes.TextToControlDistance = 0
        Me.layoutControlSolicitacoes.TextVisible = False
        '
        'layoutControlProdutosSeparadas
        '
        Me.layoutControlProdutosSeparadas.Control = Me.grpProdutosSeparados
        Me.layoutControlProdutosSeparadas.CustomizationFormText = "layoutControlProdutosSeparadas"
        Me.layoutControlProdutosSeparadas.Location = New System.Drawing.Point(0, 428)
        Me.layoutControlProdutosSeparadas.Name = "layoutControlProdutosSeparadas"
        Me.layoutControlProdutosSeparadas.Size = New System.Drawing.Size(837, 162)
        Me.layoutControlProdutosSeparadas.Text = "layoutControlProdutosSeparadas"
        Me.layoutControlProdutosSeparadas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlProdutosSeparadas.TextToControlDistance = 0
        Me.layoutControlProdutosSeparadas.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Total dos Fornecedores"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(837, 428)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(162, 162)
        Me.LayoutControlGroup2.Text = "Total dos Fornecedores"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlTotaisProdutosFornecedores
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(156, 137)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'frm_cotacao_compras_separacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_cotacao_compras_separacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Separação por Empresas"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlTotaisProdutosFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTotaisProdutosFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProdutosSeparados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProdutosSeparados.ResumeLayout(False)
        CType(Me.grdControlProdutosSeparados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSeparados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSolicitacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSolicitacoes.ResumeLayout(False)
        CType(Me.grdControlSolicitacoesCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpProdutoCotacoesPedidosAutorizadas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpProdutoCotacoesPedidosAutorizadas.ResumeLayout(False)
        CType(Me.grdControlProdutosCotacoesAutorizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosCotacoesAutorizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOpcaoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpOpcaoLancamento.ResumeLayout(False)
        Me.grpOpcaoLancamento.PerformLayout()
        CType(Me.txtQuantidadeProdutoLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProdutoLancamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacaoCotacaoAutorizada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlOpcaoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlProdutosCotacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlSolicitacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlProdutosSeparadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
