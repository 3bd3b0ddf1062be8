Partial Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_forma_recebimento_pagamento))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnVoltardoExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltarExcluido = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Tab_Recebimento_Pagamento = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_ecommerce = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.chk_Cadastrar_Forma_ECF = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_Cadastra_Site = New DevExpress.XtraEditors.CheckEdit()
        Me.cboFormaPagamentoOnline = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picImagem = New DevExpress.XtraEditors.PictureEdit()
        Me.chk_Aceitar_Pagamento_Online = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Recebimento_Pagamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkNaoVisualizarOrcamento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNaoVisualizarPDV = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCarteira_DiasSemana = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtIdBanco = New DevExpress.XtraEditors.TextEdit()
        Me.btnLimparBanco = New DevExpress.XtraEditors.SimpleButton()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnLimpaPlanoReceitas = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLimpaPlanoDespesas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescricaoRecebimento = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoExterno = New DevExpress.XtraEditors.TextEdit()
        Me.txtPercentualDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.txtDias = New DevExpress.XtraEditors.TextEdit()
        Me.txtBancoDeposito = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano4Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano4Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcicboCarteiraDiasSemanas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFormasRecebimento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFormaRecebimento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupFormaRecebimentoPagamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemListaFormasRecebimentoPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemTabFormaRecebimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Recebimento_Pagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Recebimento_Pagamento.SuspendLayout()
        Me.aba_ecommerce.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.chk_Cadastrar_Forma_ECF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Cadastra_Site.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPagamentoOnline.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk_Aceitar_Pagamento_Online.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Recebimento_Pagamento.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.chkNaoVisualizarOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoVisualizarPDV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCarteira_DiasSemana.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoRecebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoExterno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentualDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBancoDeposito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcicboCarteiraDiasSemanas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormasRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupFormaRecebimentoPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaFormasRecebimentoPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemTabFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnImprimir, Me.btnVoltar, Me.BarStaticItem1, Me.btnVoltardoExcluido, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar  (ESC)"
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
        'btnVoltardoExcluido
        '
        Me.btnVoltardoExcluido.Caption = "Voltar do Excluído"
        Me.btnVoltardoExcluido.Glyph = CType(resources.GetObject("btnVoltardoExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltardoExcluido.Id = 7
        Me.btnVoltardoExcluido.LargeGlyph = CType(resources.GetObject("btnVoltardoExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltardoExcluido.Name = "btnVoltardoExcluido"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupNovo, Me.rpGroupGravar, Me.rpGroupExcluir, Me.rpGroupImprimir, Me.rpGroupVoltarExcluido, Me.rpGroupVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpGroupNovo
        '
        Me.rpGroupNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpGroupNovo.Name = "rpGroupNovo"
        Me.rpGroupNovo.ShowCaptionButton = False
        '
        'rpGroupGravar
        '
        Me.rpGroupGravar.AllowTextClipping = False
        Me.rpGroupGravar.ItemLinks.Add(Me.btnGravar)
        Me.rpGroupGravar.Name = "rpGroupGravar"
        Me.rpGroupGravar.ShowCaptionButton = False
        '
        'rpGroupExcluir
        '
        Me.rpGroupExcluir.AllowTextClipping = False
        Me.rpGroupExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpGroupExcluir.Name = "rpGroupExcluir"
        Me.rpGroupExcluir.ShowCaptionButton = False
        '
        'rpGroupImprimir
        '
        Me.rpGroupImprimir.AllowTextClipping = False
        Me.rpGroupImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpGroupImprimir.Name = "rpGroupImprimir"
        Me.rpGroupImprimir.ShowCaptionButton = False
        '
        'rpGroupVoltarExcluido
        '
        Me.rpGroupVoltarExcluido.AllowTextClipping = False
        Me.rpGroupVoltarExcluido.ItemLinks.Add(Me.btnVoltardoExcluido)
        Me.rpGroupVoltarExcluido.Name = "rpGroupVoltarExcluido"
        Me.rpGroupVoltarExcluido.ShowCaptionButton = False
        Me.rpGroupVoltarExcluido.Visible = False
        '
        'rpGroupVoltar
        '
        Me.rpGroupVoltar.AllowTextClipping = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'Tab_Recebimento_Pagamento
        '
        Me.Tab_Recebimento_Pagamento.Location = New System.Drawing.Point(2, 2)
        Me.Tab_Recebimento_Pagamento.Name = "Tab_Recebimento_Pagamento"
        Me.Tab_Recebimento_Pagamento.SelectedTabPage = Me.aba_ecommerce
        Me.Tab_Recebimento_Pagamento.Size = New System.Drawing.Size(637, 471)
        Me.Tab_Recebimento_Pagamento.TabIndex = 6
        Me.Tab_Recebimento_Pagamento.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Recebimento_Pagamento, Me.aba_ecommerce, Me.Aba_Historico})
        '
        'aba_ecommerce
        '
        Me.aba_ecommerce.Controls.Add(Me.LayoutControl3)
        Me.aba_ecommerce.Image = My.Resources.Resources.conference
        Me.aba_ecommerce.Name = "aba_ecommerce"
        Me.aba_ecommerce.Size = New System.Drawing.Size(631, 440)
        Me.aba_ecommerce.Text = "E-Commerce"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.chk_Cadastrar_Forma_ECF)
        Me.LayoutControl3.Controls.Add(Me.chk_Cadastra_Site)
        Me.LayoutControl3.Controls.Add(Me.cboFormaPagamentoOnline)
        Me.LayoutControl3.Controls.Add(Me.picImagem)
        Me.LayoutControl3.Controls.Add(Me.chk_Aceitar_Pagamento_Online)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1114, 384, 250, 350)
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup5
        Me.LayoutControl3.Size = New System.Drawing.Size(631, 440)
        Me.LayoutControl3.TabIndex = 22
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'chk_Cadastrar_Forma_ECF
        '
        Me.chk_Cadastrar_Forma_ECF.Location = New System.Drawing.Point(5, 215)
        Me.chk_Cadastrar_Forma_ECF.MenuManager = Me.RibbonControl1
        Me.chk_Cadastrar_Forma_ECF.Name = "chk_Cadastrar_Forma_ECF"
        Me.chk_Cadastrar_Forma_ECF.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Cadastrar_Forma_ECF.Properties.Appearance.Options.UseFont = True
        Me.chk_Cadastrar_Forma_ECF.Properties.Caption = "Cadastrar esta forma no ECF"
        Me.chk_Cadastrar_Forma_ECF.Size = New System.Drawing.Size(621, 19)
        Me.chk_Cadastrar_Forma_ECF.StyleController = Me.LayoutControl3
        Me.chk_Cadastrar_Forma_ECF.TabIndex = 27
        '
        'chk_Cadastra_Site
        '
        Me.chk_Cadastra_Site.Location = New System.Drawing.Point(5, 30)
        Me.chk_Cadastra_Site.MenuManager = Me.RibbonControl1
        Me.chk_Cadastra_Site.Name = "chk_Cadastra_Site"
        Me.chk_Cadastra_Site.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Cadastra_Site.Properties.Appearance.Options.UseFont = True
        Me.chk_Cadastra_Site.Properties.Caption = "Cadastrar no site"
        Me.chk_Cadastra_Site.Size = New System.Drawing.Size(467, 19)
        Me.chk_Cadastra_Site.StyleController = Me.LayoutControl3
        Me.chk_Cadastra_Site.TabIndex = 26
        '
        'cboFormaPagamentoOnline
        '
        Me.cboFormaPagamentoOnline.Location = New System.Drawing.Point(5, 76)
        Me.cboFormaPagamentoOnline.MenuManager = Me.RibbonControl1
        Me.cboFormaPagamentoOnline.Name = "cboFormaPagamentoOnline"
        Me.cboFormaPagamentoOnline.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPagamentoOnline.Size = New System.Drawing.Size(467, 20)
        Me.cboFormaPagamentoOnline.StyleController = Me.LayoutControl3
        Me.cboFormaPagamentoOnline.TabIndex = 24
        '
        'picImagem
        '
        Me.picImagem.Location = New System.Drawing.Point(476, 30)
        Me.picImagem.MenuManager = Me.RibbonControl1
        Me.picImagem.Name = "picImagem"
        Me.picImagem.Size = New System.Drawing.Size(150, 150)
        Me.picImagem.StyleController = Me.LayoutControl3
        Me.picImagem.TabIndex = 33
        '
        'chk_Aceitar_Pagamento_Online
        '
        Me.chk_Aceitar_Pagamento_Online.Location = New System.Drawing.Point(5, 53)
        Me.chk_Aceitar_Pagamento_Online.MenuManager = Me.RibbonControl1
        Me.chk_Aceitar_Pagamento_Online.Name = "chk_Aceitar_Pagamento_Online"
        Me.chk_Aceitar_Pagamento_Online.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_Aceitar_Pagamento_Online.Properties.Appearance.Options.UseFont = True
        Me.chk_Aceitar_Pagamento_Online.Properties.Caption = "Aceitar Pagamento Online"
        Me.chk_Aceitar_Pagamento_Online.Size = New System.Drawing.Size(467, 19)
        Me.chk_Aceitar_Pagamento_Online.StyleController = Me.LayoutControl3
        Me.chk_Aceitar_Pagamento_Online.TabIndex = 25
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup7})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(631, 440)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImage = My.Resources.Resources.conference
        Me.LayoutControlGroup6.CustomizationFormText = "E-Commerce"
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem25})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(631, 185)
        Me.LayoutControlGroup6.Text = "E-Commerce"
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.cboFormaPagamentoOnline
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(471, 108)
        Me.LayoutControlItem23.Text = "LayoutControlItem23"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 0
        Me.LayoutControlItem23.TextVisible = False
        Me.LayoutControlItem23.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.chk_Aceitar_Pagamento_Online
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(471, 23)
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        Me.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.chk_Cadastra_Site
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(471, 23)
        Me.LayoutControlItem26.Text = "LayoutControlItem26"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextToControlDistance = 0
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.picImagem
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(471, 0)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(254, 0)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(154, 154)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(154, 154)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        Me.LayoutControlItem25.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = CType(resources.GetObject("LayoutControlGroup7.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup7.CustomizationFormText = "Ecf"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(631, 255)
        Me.LayoutControlGroup7.Text = "Ecf"
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.chk_Cadastrar_Forma_ECF
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(625, 224)
        Me.LayoutControlItem27.Text = "LayoutControlItem27"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextToControlDistance = 0
        Me.LayoutControlItem27.TextVisible = False
        '
        'Aba_Recebimento_Pagamento
        '
        Me.Aba_Recebimento_Pagamento.Controls.Add(Me.LayoutControl2)
        Me.Aba_Recebimento_Pagamento.Image = My.Resources.Resources.money
        Me.Aba_Recebimento_Pagamento.Name = "Aba_Recebimento_Pagamento"
        Me.Aba_Recebimento_Pagamento.Size = New System.Drawing.Size(631, 440)
        Me.Aba_Recebimento_Pagamento.Text = "Recebimento/Pagamento"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.chkNaoVisualizarOrcamento)
        Me.LayoutControl2.Controls.Add(Me.chkNaoVisualizarPDV)
        Me.LayoutControl2.Controls.Add(Me.cboCarteira_DiasSemana)
        Me.LayoutControl2.Controls.Add(Me.txtIdBanco)
        Me.LayoutControl2.Controls.Add(Me.btnLimparBanco)
        Me.LayoutControl2.Controls.Add(Me.txtObservacao)
        Me.LayoutControl2.Controls.Add(Me.cboTipo)
        Me.LayoutControl2.Controls.Add(Me.btnLimpaPlanoReceitas)
        Me.LayoutControl2.Controls.Add(Me.btnLimpaPlanoDespesas)
        Me.LayoutControl2.Controls.Add(Me.txtDescricaoRecebimento)
        Me.LayoutControl2.Controls.Add(Me.txtCodigoExterno)
        Me.LayoutControl2.Controls.Add(Me.txtPercentualDesconto)
        Me.LayoutControl2.Controls.Add(Me.txtDias)
        Me.LayoutControl2.Controls.Add(Me.txtBancoDeposito)
        Me.LayoutControl2.Controls.Add(Me.txtCodigo)
        Me.LayoutControl2.Controls.Add(Me.txtPlano4Receitas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano1Despesas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano3Receitas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano4Despesas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano2Receitas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano2Despesas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano1Receitas)
        Me.LayoutControl2.Controls.Add(Me.txtPlano3Despesas)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1289, 342, 250, 350)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(631, 440)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'chkNaoVisualizarOrcamento
        '
        Me.chkNaoVisualizarOrcamento.EnterMoveNextControl = True
        Me.chkNaoVisualizarOrcamento.Location = New System.Drawing.Point(164, 70)
        Me.chkNaoVisualizarOrcamento.MenuManager = Me.RibbonControl1
        Me.chkNaoVisualizarOrcamento.Name = "chkNaoVisualizarOrcamento"
        Me.chkNaoVisualizarOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoVisualizarOrcamento.Properties.Appearance.Options.UseFont = True
        Me.chkNaoVisualizarOrcamento.Properties.Caption = "Não Visualizar no Orçamento"
        Me.chkNaoVisualizarOrcamento.Size = New System.Drawing.Size(462, 19)
        Me.chkNaoVisualizarOrcamento.StyleController = Me.LayoutControl2
        Me.chkNaoVisualizarOrcamento.TabIndex = 8
        '
        'chkNaoVisualizarPDV
        '
        Me.chkNaoVisualizarPDV.EnterMoveNextControl = True
        Me.chkNaoVisualizarPDV.Location = New System.Drawing.Point(5, 70)
        Me.chkNaoVisualizarPDV.MenuManager = Me.RibbonControl1
        Me.chkNaoVisualizarPDV.Name = "chkNaoVisualizarPDV"
        Me.chkNaoVisualizarPDV.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNaoVisualizarPDV.Properties.Appearance.Options.UseFont = True
        Me.chkNaoVisualizarPDV.Properties.Caption = "Não Visualizar no PDV"
        Me.chkNaoVisualizarPDV.Size = New System.Drawing.Size(155, 19)
        Me.chkNaoVisualizarPDV.StyleController = Me.LayoutControl2
        Me.chkNaoVisualizarPDV.TabIndex = 7
        '
        'cboCarteira_DiasSemana
        '
        Me.cboCarteira_DiasSemana.EnterMoveNextControl = True
        Me.cboCarteira_DiasSemana.Location = New System.Drawing.Point(317, 46)
        Me.cboCarteira_DiasSemana.MenuManager = Me.RibbonControl1
        Me.cboCarteira_DiasSemana.Name = "cboCarteira_DiasSemana"
        Me.cboCarteira_DiasSemana.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboCarteira_DiasSemana.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboCarteira_DiasSemana.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCarteira_DiasSemana.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboCarteira_DiasSemana.Size = New System.Drawing.Size(150, 20)
        Me.cboCarteira_DiasSemana.StyleController = Me.LayoutControl2
        Me.cboCarteira_DiasSemana.TabIndex = 4
        '
        'txtIdBanco
        '
        Me.txtIdBanco.Location = New System.Drawing.Point(384, 413)
        Me.txtIdBanco.MenuManager = Me.RibbonControl1
        Me.txtIdBanco.Name = "txtIdBanco"
        Me.txtIdBanco.Size = New System.Drawing.Size(80, 20)
        Me.txtIdBanco.StyleController = Me.LayoutControl2
        Me.txtIdBanco.TabIndex = 22
        Me.txtIdBanco.Visible = False
        '
        'btnLimparBanco
        '
        Me.btnLimparBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimparBanco.Appearance.Options.UseFont = True
        Me.btnLimparBanco.Image = CType(resources.GetObject("btnLimparBanco.Image"), System.Drawing.Image)
        Me.btnLimparBanco.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimparBanco.Location = New System.Drawing.Point(174, 413)
        Me.btnLimparBanco.Name = "btnLimparBanco"
        Me.btnLimparBanco.Size = New System.Drawing.Size(32, 22)
        Me.btnLimparBanco.StyleController = Me.LayoutControl2
        Me.btnLimparBanco.TabIndex = 21
        Me.btnLimparBanco.TabStop = False
        Me.btnLimparBanco.ToolTip = "Limpa Planos"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(5, 110)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Size = New System.Drawing.Size(610, 137)
        Me.txtObservacao.StyleController = Me.LayoutControl2
        Me.txtObservacao.TabIndex = 9
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'cboTipo
        '
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(203, 46)
        Me.cboTipo.MenuManager = Me.RibbonControl1
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboTipo.Size = New System.Drawing.Size(110, 20)
        Me.cboTipo.StyleController = Me.LayoutControl2
        Me.cboTipo.TabIndex = 3
        '
        'btnLimpaPlanoReceitas
        '
        Me.btnLimpaPlanoReceitas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoReceitas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoReceitas.Image = CType(resources.GetObject("btnLimpaPlanoReceitas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoReceitas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimpaPlanoReceitas.Location = New System.Drawing.Point(509, 368)
        Me.btnLimpaPlanoReceitas.Name = "btnLimpaPlanoReceitas"
        Me.btnLimpaPlanoReceitas.Size = New System.Drawing.Size(32, 22)
        Me.btnLimpaPlanoReceitas.StyleController = Me.LayoutControl2
        Me.btnLimpaPlanoReceitas.TabIndex = 19
        Me.btnLimpaPlanoReceitas.TabStop = False
        Me.btnLimpaPlanoReceitas.ToolTip = "Limpa Planos"
        '
        'btnLimpaPlanoDespesas
        '
        Me.btnLimpaPlanoDespesas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaPlanoDespesas.Appearance.Options.UseFont = True
        Me.btnLimpaPlanoDespesas.Image = CType(resources.GetObject("btnLimpaPlanoDespesas.Image"), System.Drawing.Image)
        Me.btnLimpaPlanoDespesas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnLimpaPlanoDespesas.Location = New System.Drawing.Point(509, 295)
        Me.btnLimpaPlanoDespesas.Name = "btnLimpaPlanoDespesas"
        Me.btnLimpaPlanoDespesas.Size = New System.Drawing.Size(32, 22)
        Me.btnLimpaPlanoDespesas.StyleController = Me.LayoutControl2
        Me.btnLimpaPlanoDespesas.TabIndex = 14
        Me.btnLimpaPlanoDespesas.TabStop = False
        Me.btnLimpaPlanoDespesas.ToolTip = "Limpa Planos"
        '
        'txtDescricaoRecebimento
        '
        Me.txtDescricaoRecebimento.EnterMoveNextControl = True
        Me.txtDescricaoRecebimento.Location = New System.Drawing.Point(59, 46)
        Me.txtDescricaoRecebimento.MenuManager = Me.RibbonControl1
        Me.txtDescricaoRecebimento.Name = "txtDescricaoRecebimento"
        Me.txtDescricaoRecebimento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoRecebimento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoRecebimento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoRecebimento.Properties.MaxLength = 100
        Me.txtDescricaoRecebimento.Size = New System.Drawing.Size(140, 20)
        Me.txtDescricaoRecebimento.StyleController = Me.LayoutControl2
        Me.txtDescricaoRecebimento.TabIndex = 2
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.Location = New System.Drawing.Point(5, 413)
        Me.txtCodigoExterno.MenuManager = Me.RibbonControl1
        Me.txtCodigoExterno.Name = "txtCodigoExterno"
        Me.txtCodigoExterno.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoExterno.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoExterno.Size = New System.Drawing.Size(165, 20)
        Me.txtCodigoExterno.StyleController = Me.LayoutControl2
        Me.txtCodigoExterno.TabIndex = 20
        '
        'txtPercentualDesconto
        '
        Me.txtPercentualDesconto.EnterMoveNextControl = True
        Me.txtPercentualDesconto.Location = New System.Drawing.Point(545, 46)
        Me.txtPercentualDesconto.MenuManager = Me.RibbonControl1
        Me.txtPercentualDesconto.Name = "txtPercentualDesconto"
        Me.txtPercentualDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentualDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentualDesconto.Size = New System.Drawing.Size(80, 20)
        Me.txtPercentualDesconto.StyleController = Me.LayoutControl2
        Me.txtPercentualDesconto.TabIndex = 6
        '
        'txtDias
        '
        Me.txtDias.EnterMoveNextControl = True
        Me.txtDias.Location = New System.Drawing.Point(471, 46)
        Me.txtDias.MenuManager = Me.RibbonControl1
        Me.txtDias.Name = "txtDias"
        Me.txtDias.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDias.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDias.Properties.MaxLength = 10
        Me.txtDias.Size = New System.Drawing.Size(70, 20)
        Me.txtDias.StyleController = Me.LayoutControl2
        Me.txtDias.TabIndex = 5
        '
        'txtBancoDeposito
        '
        Me.txtBancoDeposito.EnterMoveNextControl = True
        Me.txtBancoDeposito.Location = New System.Drawing.Point(210, 413)
        Me.txtBancoDeposito.MenuManager = Me.RibbonControl1
        Me.txtBancoDeposito.Name = "txtBancoDeposito"
        Me.txtBancoDeposito.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBancoDeposito.Properties.Appearance.Options.UseBackColor = True
        Me.txtBancoDeposito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBancoDeposito.Properties.AppearanceFocused.ForeColor = System.Drawing.Color.Black
        Me.txtBancoDeposito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtBancoDeposito.Properties.AppearanceFocused.Options.UseForeColor = True
        Me.txtBancoDeposito.Properties.HideSelection = False
        Me.txtBancoDeposito.Properties.ReadOnly = True
        Me.txtBancoDeposito.Size = New System.Drawing.Size(170, 20)
        Me.txtBancoDeposito.StyleController = Me.LayoutControl2
        Me.txtBancoDeposito.TabIndex = 21
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(5, 46)
        Me.txtCodigo.MenuManager = Me.RibbonControl1
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigo.StyleController = Me.LayoutControl2
        Me.txtCodigo.TabIndex = 1
        '
        'txtPlano4Receitas
        '
        Me.txtPlano4Receitas.Enabled = False
        Me.txtPlano4Receitas.EnterMoveNextControl = True
        Me.txtPlano4Receitas.Location = New System.Drawing.Point(385, 368)
        Me.txtPlano4Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Receitas.Name = "txtPlano4Receitas"
        Me.txtPlano4Receitas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano4Receitas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano4Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Receitas.Properties.HideSelection = False
        Me.txtPlano4Receitas.Properties.ReadOnly = True
        Me.txtPlano4Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Receitas.StyleController = Me.LayoutControl2
        Me.txtPlano4Receitas.TabIndex = 18
        Me.txtPlano4Receitas.TabStop = False
        '
        'txtPlano1Despesas
        '
        Me.txtPlano1Despesas.EnterMoveNextControl = True
        Me.txtPlano1Despesas.Location = New System.Drawing.Point(8, 295)
        Me.txtPlano1Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Despesas.Name = "txtPlano1Despesas"
        Me.txtPlano1Despesas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano1Despesas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano1Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Despesas.Properties.HideSelection = False
        Me.txtPlano1Despesas.Properties.ReadOnly = True
        Me.txtPlano1Despesas.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano1Despesas.StyleController = Me.LayoutControl2
        Me.txtPlano1Despesas.TabIndex = 10
        '
        'txtPlano3Receitas
        '
        Me.txtPlano3Receitas.Enabled = False
        Me.txtPlano3Receitas.EnterMoveNextControl = True
        Me.txtPlano3Receitas.Location = New System.Drawing.Point(261, 368)
        Me.txtPlano3Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Receitas.Name = "txtPlano3Receitas"
        Me.txtPlano3Receitas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano3Receitas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano3Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Receitas.Properties.HideSelection = False
        Me.txtPlano3Receitas.Properties.ReadOnly = True
        Me.txtPlano3Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano3Receitas.StyleController = Me.LayoutControl2
        Me.txtPlano3Receitas.TabIndex = 17
        Me.txtPlano3Receitas.TabStop = False
        '
        'txtPlano4Despesas
        '
        Me.txtPlano4Despesas.Enabled = False
        Me.txtPlano4Despesas.EnterMoveNextControl = True
        Me.txtPlano4Despesas.Location = New System.Drawing.Point(385, 295)
        Me.txtPlano4Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano4Despesas.Name = "txtPlano4Despesas"
        Me.txtPlano4Despesas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano4Despesas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano4Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano4Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano4Despesas.Properties.HideSelection = False
        Me.txtPlano4Despesas.Properties.ReadOnly = True
        Me.txtPlano4Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano4Despesas.StyleController = Me.LayoutControl2
        Me.txtPlano4Despesas.TabIndex = 13
        Me.txtPlano4Despesas.TabStop = False
        '
        'txtPlano2Receitas
        '
        Me.txtPlano2Receitas.Enabled = False
        Me.txtPlano2Receitas.EnterMoveNextControl = True
        Me.txtPlano2Receitas.Location = New System.Drawing.Point(137, 368)
        Me.txtPlano2Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Receitas.Name = "txtPlano2Receitas"
        Me.txtPlano2Receitas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano2Receitas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano2Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Receitas.Properties.HideSelection = False
        Me.txtPlano2Receitas.Properties.ReadOnly = True
        Me.txtPlano2Receitas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano2Receitas.StyleController = Me.LayoutControl2
        Me.txtPlano2Receitas.TabIndex = 16
        Me.txtPlano2Receitas.TabStop = False
        '
        'txtPlano2Despesas
        '
        Me.txtPlano2Despesas.Enabled = False
        Me.txtPlano2Despesas.EnterMoveNextControl = True
        Me.txtPlano2Despesas.Location = New System.Drawing.Point(137, 295)
        Me.txtPlano2Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano2Despesas.Name = "txtPlano2Despesas"
        Me.txtPlano2Despesas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano2Despesas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano2Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano2Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano2Despesas.Properties.HideSelection = False
        Me.txtPlano2Despesas.Properties.ReadOnly = True
        Me.txtPlano2Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano2Despesas.StyleController = Me.LayoutControl2
        Me.txtPlano2Despesas.TabIndex = 11
        Me.txtPlano2Despesas.TabStop = False
        '
        'txtPlano1Receitas
        '
        Me.txtPlano1Receitas.EnterMoveNextControl = True
        Me.txtPlano1Receitas.Location = New System.Drawing.Point(8, 368)
        Me.txtPlano1Receitas.MenuManager = Me.RibbonControl1
        Me.txtPlano1Receitas.Name = "txtPlano1Receitas"
        Me.txtPlano1Receitas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano1Receitas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano1Receitas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1Receitas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1Receitas.Properties.ReadOnly = True
        Me.txtPlano1Receitas.Size = New System.Drawing.Size(125, 20)
        Me.txtPlano1Receitas.StyleController = Me.LayoutControl2
        Me.txtPlano1Receitas.TabIndex = 15
        '
        'txtPlano3Despesas
        '
        Me.txtPlano3Despesas.Enabled = False
        Me.txtPlano3Despesas.EnterMoveNextControl = True
        Me.txtPlano3Despesas.Location = New System.Drawing.Point(261, 295)
        Me.txtPlano3Despesas.MenuManager = Me.RibbonControl1
        Me.txtPlano3Despesas.Name = "txtPlano3Despesas"
        Me.txtPlano3Despesas.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtPlano3Despesas.Properties.Appearance.Options.UseBackColor = True
        Me.txtPlano3Despesas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano3Despesas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano3Despesas.Properties.HideSelection = False
        Me.txtPlano3Despesas.Properties.ReadOnly = True
        Me.txtPlano3Despesas.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano3Despesas.StyleController = Me.LayoutControl2
        Me.txtPlano3Despesas.TabIndex = 12
        Me.txtPlano3Despesas.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(631, 440)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.money
        Me.LayoutControlGroup4.CustomizationFormText = "Recebimento/ Pagamentos"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.LayoutControlItem15, Me.LayoutControlItem19, Me.LayoutControlItem18, Me.lcicboCarteiraDiasSemanas, Me.LayoutControlItem20, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem21, Me.LayoutControlItem28})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(631, 440)
        Me.LayoutControlGroup4.Text = "Recebimento/ Pagamentos"
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.txtCodigoExterno
        Me.LayoutControlItem13.CustomizationFormText = "Código Externo (Integração)"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 367)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(169, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(169, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(169, 42)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Código Externo (Integração)"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Plano Receitas"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 294)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(625, 73)
        Me.LayoutControlGroup3.Text = "Plano Receitas"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtPlano1Receitas
        Me.LayoutControlItem6.CustomizationFormText = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(129, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(129, 42)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtPlano2Receitas
        Me.LayoutControlItem7.CustomizationFormText = "Plano 2"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(129, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Plano 2"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtPlano3Receitas
        Me.LayoutControlItem8.CustomizationFormText = "Plano 3"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(253, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Plano 3"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPlano4Receitas
        Me.LayoutControlItem9.CustomizationFormText = "Plano 4"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Plano 4"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnLimpaPlanoReceitas
        Me.LayoutControlItem10.CustomizationFormText = " "
        Me.LayoutControlItem10.Location = New System.Drawing.Point(501, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(118, 42)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = " "
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Plano Despesas"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 221)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(625, 73)
        Me.LayoutControlGroup2.Text = "Plano Despesas"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtPlano1Despesas
        Me.LayoutControlItem1.CustomizationFormText = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(129, 42)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Plano 1 (F2-Consulta)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtPlano2Despesas
        Me.LayoutControlItem2.CustomizationFormText = "Plano 2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(129, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Plano 2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtPlano3Despesas
        Me.LayoutControlItem3.CustomizationFormText = "Plano 3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(253, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Plano 3"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtPlano4Despesas
        Me.LayoutControlItem4.CustomizationFormText = "Plano 4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(124, 42)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Plano 4"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnLimpaPlanoDespesas
        Me.LayoutControlItem5.CustomizationFormText = " "
        Me.LayoutControlItem5.Location = New System.Drawing.Point(501, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(118, 42)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = " "
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.Control = Me.txtObservacao
        Me.LayoutControlItem15.CustomizationFormText = "Observação"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(614, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(614, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(625, 157)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Observação"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtPercentualDesconto
        Me.LayoutControlItem19.CustomizationFormText = "Desconto%"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(540, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(85, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Desconto%"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtDias
        Me.LayoutControlItem18.CustomizationFormText = "Dias"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(466, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Dias"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(167, 13)
        '
        'lcicboCarteiraDiasSemanas
        '
        Me.lcicboCarteiraDiasSemanas.Control = Me.cboCarteira_DiasSemana
        Me.lcicboCarteiraDiasSemanas.CustomizationFormText = "Tipo"
        Me.lcicboCarteiraDiasSemanas.Location = New System.Drawing.Point(312, 0)
        Me.lcicboCarteiraDiasSemanas.MaxSize = New System.Drawing.Size(154, 40)
        Me.lcicboCarteiraDiasSemanas.MinSize = New System.Drawing.Size(154, 40)
        Me.lcicboCarteiraDiasSemanas.Name = "lcicboCarteiraDiasSemanas"
        Me.lcicboCarteiraDiasSemanas.Size = New System.Drawing.Size(154, 40)
        Me.lcicboCarteiraDiasSemanas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcicboCarteiraDiasSemanas.Text = "Tipo"
        Me.lcicboCarteiraDiasSemanas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcicboCarteiraDiasSemanas.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cboTipo
        Me.LayoutControlItem20.CustomizationFormText = "Tipo"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(198, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Tipo"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtDescricaoRecebimento
        Me.LayoutControlItem16.CustomizationFormText = "Descrição do Recebimento"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(54, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Descrição do Recebimento"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtCodigo
        Me.LayoutControlItem17.CustomizationFormText = "Código"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Código"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.btnLimparBanco
        Me.LayoutControlItem12.CustomizationFormText = " "
        Me.LayoutControlItem12.Location = New System.Drawing.Point(169, 367)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = " "
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.txtBancoDeposito
        Me.LayoutControlItem11.CustomizationFormText = "Banco Depósito (F2-Consulta)"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(205, 367)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(174, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(174, 42)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Banco Depósito (F2-Consulta)"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.txtIdBanco
        Me.LayoutControlItem14.CustomizationFormText = "IdBanco"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(379, 367)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(246, 42)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "IdBanco"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(167, 13)
        Me.LayoutControlItem14.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.chkNaoVisualizarPDV
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "LayoutControlItem21"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.chkNaoVisualizarOrcamento
        Me.LayoutControlItem28.CustomizationFormText = "Não Visualizar no Orçamento"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(159, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(249, 23)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(466, 24)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Não Visualizar no Orçamento"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextToControlDistance = 0
        Me.LayoutControlItem28.TextVisible = False
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico.Image = CType(resources.GetObject("Aba_Historico.Image"), System.Drawing.Image)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(631, 440)
        Me.Aba_Historico.Text = "Histórico/ Excluídos"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(631, 440)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'grdControlFormasRecebimento
        '
        Me.grdControlFormasRecebimento.Location = New System.Drawing.Point(643, 2)
        Me.grdControlFormasRecebimento.MainView = Me.grdViewFormaRecebimento
        Me.grdControlFormasRecebimento.MenuManager = Me.RibbonControl1
        Me.grdControlFormasRecebimento.Name = "grdControlFormasRecebimento"
        Me.grdControlFormasRecebimento.Size = New System.Drawing.Size(363, 471)
        Me.grdControlFormasRecebimento.TabIndex = 27
        Me.grdControlFormasRecebimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormaRecebimento})
        '
        'grdViewFormaRecebimento
        '
        Me.grdViewFormaRecebimento.GridControl = Me.grdControlFormasRecebimento
        Me.grdViewFormaRecebimento.Name = "grdViewFormaRecebimento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.Tab_Recebimento_Pagamento)
        Me.LayoutControl1.Controls.Add(Me.grdControlFormasRecebimento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(74, 6, 250, 300)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.layoutControlGroupFormaRecebimentoPagamento
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 475)
        Me.LayoutControl1.TabIndex = 9
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupFormaRecebimentoPagamento
        '
        Me.layoutControlGroupFormaRecebimentoPagamento.CustomizationFormText = "LayoutControlGroup1"
        Me.layoutControlGroupFormaRecebimentoPagamento.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupFormaRecebimentoPagamento.GroupBordersVisible = False
        Me.layoutControlGroupFormaRecebimentoPagamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaFormasRecebimentoPagamento, Me.layoutControlItemTabFormaRecebimento})
        Me.layoutControlGroupFormaRecebimentoPagamento.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupFormaRecebimentoPagamento.Name = "layoutControlGroupFormaRecebimentoPagamento"
        Me.layoutControlGroupFormaRecebimentoPagamento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupFormaRecebimentoPagamento.Size = New System.Drawing.Size(1008, 475)
        Me.layoutControlGroupFormaRecebimentoPagamento.Text = "layoutControlGroupFormaRecebimentoPagamento"
        Me.layoutControlGroupFormaRecebimentoPagamento.TextVisible = False
        '
        'layoutControlItemListaFormasRecebimentoPagamento
        '
        Me.layoutControlItemListaFormasRecebimentoPagamento.Control = Me.grdControlFormasRecebimento
        Me.layoutControlItemListaFormasRecebimentoPagamento.CustomizationFormText = "LayoutControlItem1"
        Me.layoutControlItemListaFormasRecebimentoPagamento.Location = New System.Drawing.Point(641, 0)
        Me.layoutControlItemListaFormasRecebimentoPagamento.Name = "layoutControlItemListaFormasRecebimentoPagamento"
        Me.layoutControlItemListaFormasRecebimentoPagamento.Size = New System.Drawing.Size(367, 475)
        Me.layoutControlItemListaFormasRecebimentoPagamento.Text = "layoutControlItemListaFormasRecebimentoPagamento"
        Me.layoutControlItemListaFormasRecebimentoPagamento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaFormasRecebimentoPagamento.TextToControlDistance = 0
        Me.layoutControlItemListaFormasRecebimentoPagamento.TextVisible = False
        '
        'layoutControlItemTabFormaRecebimento
        '
        Me.layoutControlItemTabFormaRecebimento.Control = Me.Tab_Recebimento_Pagamento
        Me.layoutControlItemTabFormaRecebimento.CustomizationFormText = "layoutControlItemTabFormaRecebimento"
        Me.layoutControlItemTabFormaRecebimento.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemTabFormaRecebimento.MaxSize = New System.Drawing.Size(641, 0)
        Me.layoutControlItemTabFormaRecebimento.MinSize = New System.Drawing.Size(641, 24)
        Me.layoutControlItemTabFormaRecebimento.Name = "layoutControlItemTabFormaRecebimento"
        Me.layoutControlItemTabFormaRecebimento.Size = New System.Drawing.Size(641, 475)
        Me.layoutControlItemTabFormaRecebimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemTabFormaRecebimento.Text = "layoutControlItemTabFormaRecebimento"
        Me.layoutControlItemTabFormaRecebimento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTabFormaRecebimento.TextToControlDistance = 0
        Me.layoutControlItemTabFormaRecebimento.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'frm_cadastro_forma_recebimento_pagamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_cadastro_forma_recebimento_pagamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Forma de Recebimento / Pagamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Recebimento_Pagamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Recebimento_Pagamento.ResumeLayout(False)
        Me.aba_ecommerce.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.chk_Cadastrar_Forma_ECF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Cadastra_Site.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPagamentoOnline.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk_Aceitar_Pagamento_Online.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Recebimento_Pagamento.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.chkNaoVisualizarOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaoVisualizarPDV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCarteira_DiasSemana.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoRecebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoExterno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentualDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBancoDeposito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcicboCarteiraDiasSemanas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormasRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupFormaRecebimentoPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaFormasRecebimentoPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTabFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
