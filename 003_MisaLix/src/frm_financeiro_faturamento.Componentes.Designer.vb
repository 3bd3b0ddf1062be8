Partial Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_faturamento))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovoForm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAdicionaRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlteraBanco = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarPlanoConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirRecebimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarFaturamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelaFaturamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirFaturamento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoNovoRecebimento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoAlteracao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoExcluiRecebimento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFinalizarOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCancelaOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCancelarFaturamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.pagGw = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Realizados = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutoOrcamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoOrcamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOrcamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcuraOrcamentos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioOrcamento = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinalOrcamento = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicialOrcamento = New DevExpress.XtraEditors.DateEdit()
        Me.cmbOpcaoProcuraOrcamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicialOrcamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinalOrcamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioOrcamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Lancamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravaCompentencia = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpDataCompetencia = New DevExpress.XtraEditors.DateEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlLancamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLancamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblValorPendente = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorLancado = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.lblAcrescimo = New DevExpress.XtraEditors.LabelControl()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorManutencao = New DevExpress.XtraEditors.LabelControl()
        Me.lblRevenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblConsultor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpj = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroOrcamento = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRevenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciManutencao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataCompetencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBotaoGravaCompetencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_FaturamentoFinalizados = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlFaturamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFaturamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutoFaturamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoFaturamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOrcamentoFaturado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentoFaturado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcuraFaturamento = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioFaturamento = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinalFaturamento = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicialFaturamento = New DevExpress.XtraEditors.DateEdit()
        Me.cmbOpcaoFaturamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicialFaturado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinalFaturado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Realizados.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutoOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalOrcamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialOrcamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcuraOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicialOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinalOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioOrcamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Lancamento.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dtpDataCompetencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataCompetencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRevenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciManutencao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataCompetencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBotaoGravaCompetencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_FaturamentoFinalizados.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentoFaturado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentoFaturado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioFaturamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalFaturamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalFaturamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialFaturamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialFaturamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoFaturamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicialFaturado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinalFaturado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.lblEmpresa, Me.btnNovoForm, Me.btnAdicionaRecebimento, Me.btnAlteraBanco, Me.btnAlterarPlanoConta, Me.btnAlterarRecebimento, Me.btnExcluirRecebimento, Me.btnFinalizarFaturamento, Me.btnVoltar, Me.btnCancelarOrcamento, Me.BarButtonItem2, Me.btnCancelaFaturamento, Me.btnImprimirOrcamento, Me.btnImprimirFaturamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.pagGw})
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
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 2
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovoForm
        '
        Me.btnNovoForm.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovoForm.Glyph = CType(resources.GetObject("btnNovoForm.Glyph"), System.Drawing.Image)
        Me.btnNovoForm.Id = 3
        Me.btnNovoForm.LargeGlyph = CType(resources.GetObject("btnNovoForm.LargeGlyph"), System.Drawing.Image)
        Me.btnNovoForm.Name = "btnNovoForm"
        '
        'btnAdicionaRecebimento
        '
        Me.btnAdicionaRecebimento.Caption = "Nova Forma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recebimento"
        Me.btnAdicionaRecebimento.Glyph = CType(resources.GetObject("btnAdicionaRecebimento.Glyph"), System.Drawing.Image)
        Me.btnAdicionaRecebimento.Id = 4
        Me.btnAdicionaRecebimento.LargeGlyph = CType(resources.GetObject("btnAdicionaRecebimento.LargeGlyph"), System.Drawing.Image)
        Me.btnAdicionaRecebimento.Name = "btnAdicionaRecebimento"
        '
        'btnAlteraBanco
        '
        Me.btnAlteraBanco.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Banco(F7)"
        Me.btnAlteraBanco.Glyph = CType(resources.GetObject("btnAlteraBanco.Glyph"), System.Drawing.Image)
        Me.btnAlteraBanco.Id = 5
        Me.btnAlteraBanco.LargeGlyph = CType(resources.GetObject("btnAlteraBanco.LargeGlyph"), System.Drawing.Image)
        Me.btnAlteraBanco.Name = "btnAlteraBanco"
        '
        'btnAlterarPlanoConta
        '
        Me.btnAlterarPlanoConta.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Plano de Conta(F9)"
        Me.btnAlterarPlanoConta.Glyph = CType(resources.GetObject("btnAlterarPlanoConta.Glyph"), System.Drawing.Image)
        Me.btnAlterarPlanoConta.Id = 6
        Me.btnAlterarPlanoConta.LargeGlyph = CType(resources.GetObject("btnAlterarPlanoConta.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterarPlanoConta.Name = "btnAlterarPlanoConta"
        '
        'btnAlterarRecebimento
        '
        Me.btnAlterarRecebimento.Caption = "Alterar Forma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recebimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F" & _
            "6)"
        Me.btnAlterarRecebimento.Glyph = CType(resources.GetObject("btnAlterarRecebimento.Glyph"), System.Drawing.Image)
        Me.btnAlterarRecebimento.Id = 7
        Me.btnAlterarRecebimento.LargeGlyph = CType(resources.GetObject("btnAlterarRecebimento.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterarRecebimento.Name = "btnAlterarRecebimento"
        '
        'btnExcluirRecebimento
        '
        Me.btnExcluirRecebimento.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Recebimento(F8)"
        Me.btnExcluirRecebimento.Glyph = CType(resources.GetObject("btnExcluirRecebimento.Glyph"), System.Drawing.Image)
        Me.btnExcluirRecebimento.Id = 8
        Me.btnExcluirRecebimento.LargeGlyph = CType(resources.GetObject("btnExcluirRecebimento.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirRecebimento.Name = "btnExcluirRecebimento"
        '
        'btnFinalizarFaturamento
        '
        Me.btnFinalizarFaturamento.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faturamento(F5)"
        Me.btnFinalizarFaturamento.Glyph = CType(resources.GetObject("btnFinalizarFaturamento.Glyph"), System.Drawing.Image)
        Me.btnFinalizarFaturamento.Id = 9
        Me.btnFinalizarFaturamento.LargeGlyph = CType(resources.GetObject("btnFinalizarFaturamento.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarFaturamento.Name = "btnFinalizarFaturamento"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 10
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnCancelarOrcamento
        '
        Me.btnCancelarOrcamento.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnCancelarOrcamento.Glyph = CType(resources.GetObject("btnCancelarOrcamento.Glyph"), System.Drawing.Image)
        Me.btnCancelarOrcamento.Id = 11
        Me.btnCancelarOrcamento.LargeGlyph = CType(resources.GetObject("btnCancelarOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnCancelarOrcamento.Name = "btnCancelarOrcamento"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Licença"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 12
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnCancelaFaturamento
        '
        Me.btnCancelaFaturamento.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faturamento"
        Me.btnCancelaFaturamento.Glyph = CType(resources.GetObject("btnCancelaFaturamento.Glyph"), System.Drawing.Image)
        Me.btnCancelaFaturamento.Id = 13
        Me.btnCancelaFaturamento.LargeGlyph = CType(resources.GetObject("btnCancelaFaturamento.LargeGlyph"), System.Drawing.Image)
        Me.btnCancelaFaturamento.Name = "btnCancelaFaturamento"
        '
        'btnImprimirOrcamento
        '
        Me.btnImprimirOrcamento.Caption = "Imprimir"
        Me.btnImprimirOrcamento.Glyph = CType(resources.GetObject("btnImprimirOrcamento.Glyph"), System.Drawing.Image)
        Me.btnImprimirOrcamento.Id = 14
        Me.btnImprimirOrcamento.LargeGlyph = CType(resources.GetObject("btnImprimirOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirOrcamento.Name = "btnImprimirOrcamento"
        '
        'btnImprimirFaturamento
        '
        Me.btnImprimirFaturamento.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Faturamento"
        Me.btnImprimirFaturamento.Glyph = CType(resources.GetObject("btnImprimirFaturamento.Glyph"), System.Drawing.Image)
        Me.btnImprimirFaturamento.Id = 15
        Me.btnImprimirFaturamento.LargeGlyph = CType(resources.GetObject("btnImprimirFaturamento.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirFaturamento.Name = "btnImprimirFaturamento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.grupoNovoRecebimento, Me.grupoAlteracao, Me.grupoExcluiRecebimento, Me.grupoFinalizarOrcamento, Me.grupoImprimir, Me.grupoCancelaOrcamento, Me.grupoCancelarFaturamento, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovoForm)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grupoNovoRecebimento
        '
        Me.grupoNovoRecebimento.AllowTextClipping = False
        Me.grupoNovoRecebimento.ItemLinks.Add(Me.btnAdicionaRecebimento)
        Me.grupoNovoRecebimento.Name = "grupoNovoRecebimento"
        Me.grupoNovoRecebimento.ShowCaptionButton = False
        '
        'grupoAlteracao
        '
        Me.grupoAlteracao.ItemLinks.Add(Me.btnAlterarRecebimento)
        Me.grupoAlteracao.ItemLinks.Add(Me.btnAlteraBanco)
        Me.grupoAlteracao.ItemLinks.Add(Me.btnAlterarPlanoConta)
        Me.grupoAlteracao.Name = "grupoAlteracao"
        Me.grupoAlteracao.ShowCaptionButton = False
        Me.grupoAlteracao.Text = "Alteração"
        '
        'grupoExcluiRecebimento
        '
        Me.grupoExcluiRecebimento.AllowTextClipping = False
        Me.grupoExcluiRecebimento.ItemLinks.Add(Me.btnExcluirRecebimento)
        Me.grupoExcluiRecebimento.Name = "grupoExcluiRecebimento"
        Me.grupoExcluiRecebimento.ShowCaptionButton = False
        '
        'grupoFinalizarOrcamento
        '
        Me.grupoFinalizarOrcamento.AllowTextClipping = False
        Me.grupoFinalizarOrcamento.ItemLinks.Add(Me.btnFinalizarFaturamento)
        Me.grupoFinalizarOrcamento.Name = "grupoFinalizarOrcamento"
        Me.grupoFinalizarOrcamento.ShowCaptionButton = False
        '
        'grupoImprimir
        '
        Me.grupoImprimir.AllowTextClipping = False
        Me.grupoImprimir.ItemLinks.Add(Me.btnImprimirOrcamento)
        Me.grupoImprimir.Name = "grupoImprimir"
        Me.grupoImprimir.ShowCaptionButton = False
        '
        'grupoCancelaOrcamento
        '
        Me.grupoCancelaOrcamento.AllowTextClipping = False
        Me.grupoCancelaOrcamento.ItemLinks.Add(Me.btnCancelarOrcamento)
        Me.grupoCancelaOrcamento.Name = "grupoCancelaOrcamento"
        Me.grupoCancelaOrcamento.ShowCaptionButton = False
        '
        'grupoCancelarFaturamento
        '
        Me.grupoCancelarFaturamento.AllowTextClipping = False
        Me.grupoCancelarFaturamento.ItemLinks.Add(Me.btnCancelaFaturamento)
        Me.grupoCancelarFaturamento.Name = "grupoCancelarFaturamento"
        Me.grupoCancelarFaturamento.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'pagGw
        '
        Me.pagGw.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup8})
        Me.pagGw.Name = "pagGw"
        Me.pagGw.Text = "Funções Gw"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Realizados
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 522)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Realizados, Me.Aba_Lancamento, Me.Aba_FaturamentoFinalizados})
        '
        'Aba_Realizados
        '
        Me.Aba_Realizados.Controls.Add(Me.LayoutControl2)
        Me.Aba_Realizados.Image = CType(resources.GetObject("Aba_Realizados.Image"), System.Drawing.Image)
        Me.Aba_Realizados.Name = "Aba_Realizados"
        Me.Aba_Realizados.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Realizados.Text = "Orçamento(s) Finalizado(s)"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutoOrcamento)
        Me.LayoutControl2.Controls.Add(Me.grdControlOrcamentos)
        Me.LayoutControl2.Controls.Add(Me.btnProcuraOrcamentos)
        Me.LayoutControl2.Controls.Add(Me.txtCriterioOrcamento)
        Me.LayoutControl2.Controls.Add(Me.dtpFinalOrcamento)
        Me.LayoutControl2.Controls.Add(Me.dtpInicialOrcamento)
        Me.LayoutControl2.Controls.Add(Me.cmbOpcaoProcuraOrcamento)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutoOrcamento
        '
        Me.grdControlProdutoOrcamento.Location = New System.Drawing.Point(5, 320)
        Me.grdControlProdutoOrcamento.MainView = Me.grdViewProdutoOrcamento
        Me.grdControlProdutoOrcamento.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoOrcamento.Name = "grdControlProdutoOrcamento"
        Me.grdControlProdutoOrcamento.Size = New System.Drawing.Size(992, 166)
        Me.grdControlProdutoOrcamento.TabIndex = 10
        Me.grdControlProdutoOrcamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoOrcamento})
        '
        'grdViewProdutoOrcamento
        '
        Me.grdViewProdutoOrcamento.GridControl = Me.grdControlProdutoOrcamento
        Me.grdViewProdutoOrcamento.Name = "grdViewProdutoOrcamento"
        '
        'grdControlOrcamentos
        '
        Me.grdControlOrcamentos.Location = New System.Drawing.Point(5, 83)
        Me.grdControlOrcamentos.MainView = Me.grdViewOrcamentos
        Me.grdControlOrcamentos.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentos.Name = "grdControlOrcamentos"
        Me.grdControlOrcamentos.Size = New System.Drawing.Size(992, 217)
        Me.grdControlOrcamentos.TabIndex = 9
        Me.grdControlOrcamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentos})
        '
        'grdViewOrcamentos
        '
        Me.grdViewOrcamentos.GridControl = Me.grdControlOrcamentos
        Me.grdViewOrcamentos.Name = "grdViewOrcamentos"
        '
        'btnProcuraOrcamentos
        '
        Me.btnProcuraOrcamentos.Image = CType(resources.GetObject("btnProcuraOrcamentos.Image"), System.Drawing.Image)
        Me.btnProcuraOrcamentos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraOrcamentos.Location = New System.Drawing.Point(957, 24)
        Me.btnProcuraOrcamentos.Name = "btnProcuraOrcamentos"
        Me.btnProcuraOrcamentos.Size = New System.Drawing.Size(40, 35)
        Me.btnProcuraOrcamentos.TabIndex = 8
        '
        'txtCriterioOrcamento
        '
        Me.txtCriterioOrcamento.Location = New System.Drawing.Point(399, 40)
        Me.txtCriterioOrcamento.MenuManager = Me.RibbonControl1
        Me.txtCriterioOrcamento.Name = "txtCriterioOrcamento"
        Me.txtCriterioOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioOrcamento.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioOrcamento.Size = New System.Drawing.Size(554, 20)
        Me.txtCriterioOrcamento.TabIndex = 7
        '
        'dtpFinalOrcamento
        '
        Me.dtpFinalOrcamento.EditValue = New Date(2016, 8, 1, 12, 50, 5, 666)
        Me.dtpFinalOrcamento.EnterMoveNextControl = True
        Me.dtpFinalOrcamento.Location = New System.Drawing.Point(284, 40)
        Me.dtpFinalOrcamento.MenuManager = Me.RibbonControl1
        Me.dtpFinalOrcamento.Name = "dtpFinalOrcamento"
        Me.dtpFinalOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinalOrcamento.Properties.Appearance.Options.UseFont = True
        Me.dtpFinalOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinalOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinalOrcamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalOrcamento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalOrcamento.Size = New System.Drawing.Size(111, 20)
        Me.dtpFinalOrcamento.TabIndex = 6
        '
        'dtpInicialOrcamento
        '
        Me.dtpInicialOrcamento.EditValue = New Date(2016, 8, 1, 12, 50, 5, 666)
        Me.dtpInicialOrcamento.EnterMoveNextControl = True
        Me.dtpInicialOrcamento.Location = New System.Drawing.Point(169, 40)
        Me.dtpInicialOrcamento.MenuManager = Me.RibbonControl1
        Me.dtpInicialOrcamento.Name = "dtpInicialOrcamento"
        Me.dtpInicialOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicialOrcamento.Properties.Appearance.Options.UseFont = True
        Me.dtpInicialOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicialOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicialOrcamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialOrcamento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialOrcamento.Size = New System.Drawing.Size(111, 20)
        Me.dtpInicialOrcamento.TabIndex = 5
        '
        'cmbOpcaoProcuraOrcamento
        '
        Me.cmbOpcaoProcuraOrcamento.EnterMoveNextControl = True
        Me.cmbOpcaoProcuraOrcamento.Location = New System.Drawing.Point(5, 40)
        Me.cmbOpcaoProcuraOrcamento.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoProcuraOrcamento.Name = "cmbOpcaoProcuraOrcamento"
        Me.cmbOpcaoProcuraOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoProcuraOrcamento.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoProcuraOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoProcuraOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoProcuraOrcamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoProcuraOrcamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoProcuraOrcamento.Size = New System.Drawing.Size(160, 20)
        Me.cmbOpcaoProcuraOrcamento.TabIndex = 4
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "Procura"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.lciDataInicialOrcamento, Me.lciDataFinalOrcamento, Me.lciCriterioOrcamento, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem15})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup5.Text = "Procura"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmbOpcaoProcuraOrcamento
        Me.LayoutControlItem7.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Opção de Procura"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(607, 13)
        '
        'lciDataInicialOrcamento
        '
        Me.lciDataInicialOrcamento.Control = Me.dtpInicialOrcamento
        Me.lciDataInicialOrcamento.CustomizationFormText = "Data Inicial"
        Me.lciDataInicialOrcamento.Location = New System.Drawing.Point(164, 0)
        Me.lciDataInicialOrcamento.MaxSize = New System.Drawing.Size(115, 40)
        Me.lciDataInicialOrcamento.MinSize = New System.Drawing.Size(115, 40)
        Me.lciDataInicialOrcamento.Name = "lciDataInicialOrcamento"
        Me.lciDataInicialOrcamento.Size = New System.Drawing.Size(115, 40)
        Me.lciDataInicialOrcamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicialOrcamento.Text = "Data Inicial"
        Me.lciDataInicialOrcamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicialOrcamento.TextSize = New System.Drawing.Size(607, 13)
        '
        'lciDataFinalOrcamento
        '
        Me.lciDataFinalOrcamento.Control = Me.dtpFinalOrcamento
        Me.lciDataFinalOrcamento.CustomizationFormText = "Data Final"
        Me.lciDataFinalOrcamento.Location = New System.Drawing.Point(279, 0)
        Me.lciDataFinalOrcamento.MaxSize = New System.Drawing.Size(115, 40)
        Me.lciDataFinalOrcamento.MinSize = New System.Drawing.Size(115, 40)
        Me.lciDataFinalOrcamento.Name = "lciDataFinalOrcamento"
        Me.lciDataFinalOrcamento.Size = New System.Drawing.Size(115, 40)
        Me.lciDataFinalOrcamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinalOrcamento.Text = "Data Final"
        Me.lciDataFinalOrcamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinalOrcamento.TextSize = New System.Drawing.Size(607, 13)
        '
        'lciCriterioOrcamento
        '
        Me.lciCriterioOrcamento.Control = Me.txtCriterioOrcamento
        Me.lciCriterioOrcamento.CustomizationFormText = "Critério de Procura"
        Me.lciCriterioOrcamento.Location = New System.Drawing.Point(394, 0)
        Me.lciCriterioOrcamento.MinSize = New System.Drawing.Size(110, 40)
        Me.lciCriterioOrcamento.Name = "lciCriterioOrcamento"
        Me.lciCriterioOrcamento.Size = New System.Drawing.Size(558, 40)
        Me.lciCriterioOrcamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioOrcamento.Text = "Critério de Procura"
        Me.lciCriterioOrcamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioOrcamento.TextSize = New System.Drawing.Size(607, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnProcuraOrcamentos
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(952, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.grdControlOrcamentos
        Me.LayoutControlItem19.CustomizationFormText = "Orçamentos"
        Me.LayoutControlItem19.Image = CType(resources.GetObject("LayoutControlItem19.Image"), System.Drawing.Image)
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(996, 240)
        Me.LayoutControlItem19.Text = "Orçamento(s) Finalizado(s) ( Duplo Click ou Enter= Carrega Orçamento para Lançamen" & _
            "to/Faturamento)"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(607, 16)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdControlProdutoOrcamento
        Me.LayoutControlItem15.CustomizationFormText = "Produtos"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(996, 186)
        Me.LayoutControlItem15.Text = "Produtos"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(607, 13)
        '
        'Aba_Lancamento
        '
        Me.Aba_Lancamento.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Lancamento.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Lancamento.Controls.Add(Me.LayoutControl1)
        Me.Aba_Lancamento.Image = CType(resources.GetObject("Aba_Lancamento.Image"), System.Drawing.Image)
        Me.Aba_Lancamento.Name = "Aba_Lancamento"
        Me.Aba_Lancamento.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Lancamento.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnGravaCompentencia)
        Me.LayoutControl1.Controls.Add(Me.dtpDataCompetencia)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.grdControlLancamento)
        Me.LayoutControl1.Controls.Add(Me.lblValorPendente)
        Me.LayoutControl1.Controls.Add(Me.lblValorLancado)
        Me.LayoutControl1.Controls.Add(Me.lblTotal)
        Me.LayoutControl1.Controls.Add(Me.lblDesconto)
        Me.LayoutControl1.Controls.Add(Me.lblAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.lblSubTotal)
        Me.LayoutControl1.Controls.Add(Me.lblValorManutencao)
        Me.LayoutControl1.Controls.Add(Me.lblRevenda)
        Me.LayoutControl1.Controls.Add(Me.lblConsultor)
        Me.LayoutControl1.Controls.Add(Me.lblCnpj)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroOrcamento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnGravaCompentencia
        '
        Me.btnGravaCompentencia.Image = CType(resources.GetObject("btnGravaCompentencia.Image"), System.Drawing.Image)
        Me.btnGravaCompentencia.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaCompentencia.Location = New System.Drawing.Point(754, 73)
        Me.btnGravaCompentencia.Name = "btnGravaCompentencia"
        Me.btnGravaCompentencia.Size = New System.Drawing.Size(40, 35)
        ToolTipTitleItem4.Text = "Data de Competência"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Altera a data de competência do orçamento."
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem4)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem5)
        Me.btnGravaCompentencia.SuperTip = SuperToolTip1
        Me.btnGravaCompentencia.TabIndex = 20
        Me.btnGravaCompentencia.Text = "SimpleButton1"
        '
        'dtpDataCompetencia
        '
        Me.dtpDataCompetencia.EditValue = New Date(2016, 7, 25, 18, 31, 5, 306)
        Me.dtpDataCompetencia.Location = New System.Drawing.Point(630, 89)
        Me.dtpDataCompetencia.MenuManager = Me.RibbonControl1
        Me.dtpDataCompetencia.Name = "dtpDataCompetencia"
        Me.dtpDataCompetencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataCompetencia.Properties.Appearance.Options.UseFont = True
        Me.dtpDataCompetencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataCompetencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataCompetencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataCompetencia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataCompetencia.Size = New System.Drawing.Size(120, 20)
        Me.dtpDataCompetencia.TabIndex = 19
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(2, 89)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Properties.Appearance.Options.UseFont = True
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtObservacao.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtObservacao.Properties.ReadOnly = True
        Me.txtObservacao.Size = New System.Drawing.Size(624, 60)
        Me.txtObservacao.TabIndex = 18
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'grdControlLancamento
        '
        Me.grdControlLancamento.Location = New System.Drawing.Point(2, 169)
        Me.grdControlLancamento.MainView = Me.grdViewLancamento
        Me.grdControlLancamento.MenuManager = Me.RibbonControl1
        Me.grdControlLancamento.Name = "grdControlLancamento"
        Me.grdControlLancamento.Size = New System.Drawing.Size(792, 320)
        Me.grdControlLancamento.TabIndex = 17
        Me.grdControlLancamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLancamento})
        '
        'grdViewLancamento
        '
        Me.grdViewLancamento.GridControl = Me.grdControlLancamento
        Me.grdViewLancamento.Name = "grdViewLancamento"
        '
        'lblValorPendente
        '
        Me.lblValorPendente.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorPendente.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorPendente.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorPendente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorPendente.Location = New System.Drawing.Point(810, 366)
        Me.lblValorPendente.Name = "lblValorPendente"
        Me.lblValorPendente.Size = New System.Drawing.Size(178, 20)
        Me.lblValorPendente.TabIndex = 16
        Me.lblValorPendente.Text = "0,00"
        '
        'lblValorLancado
        '
        Me.lblValorLancado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorLancado.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorLancado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorLancado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorLancado.Location = New System.Drawing.Point(810, 326)
        Me.lblValorLancado.Name = "lblValorLancado"
        Me.lblValorLancado.Size = New System.Drawing.Size(178, 20)
        Me.lblValorLancado.TabIndex = 15
        Me.lblValorLancado.Text = "0,00"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.DarkGreen
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblTotal.Location = New System.Drawing.Point(810, 286)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(178, 20)
        Me.lblTotal.TabIndex = 14
        Me.lblTotal.Text = "0,00"
        '
        'lblDesconto
        '
        Me.lblDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblDesconto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDesconto.Location = New System.Drawing.Point(810, 246)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Size = New System.Drawing.Size(178, 20)
        Me.lblDesconto.TabIndex = 13
        Me.lblDesconto.Text = "0,00"
        '
        'lblAcrescimo
        '
        Me.lblAcrescimo.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAcrescimo.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAcrescimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblAcrescimo.Location = New System.Drawing.Point(810, 206)
        Me.lblAcrescimo.Name = "lblAcrescimo"
        Me.lblAcrescimo.Size = New System.Drawing.Size(178, 20)
        Me.lblAcrescimo.TabIndex = 12
        Me.lblAcrescimo.Text = "0,00"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSubTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSubTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblSubTotal.Location = New System.Drawing.Point(810, 166)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(178, 20)
        Me.lblSubTotal.TabIndex = 11
        Me.lblSubTotal.Text = "0,00"
        '
        'lblValorManutencao
        '
        Me.lblValorManutencao.Appearance.BackColor = System.Drawing.Color.DarkGreen
        Me.lblValorManutencao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorManutencao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblValorManutencao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorManutencao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorManutencao.Location = New System.Drawing.Point(810, 126)
        Me.lblValorManutencao.Name = "lblValorManutencao"
        Me.lblValorManutencao.Size = New System.Drawing.Size(178, 20)
        Me.lblValorManutencao.TabIndex = 10
        Me.lblValorManutencao.Text = "0,00"
        '
        'lblRevenda
        '
        Me.lblRevenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRevenda.Location = New System.Drawing.Point(857, 46)
        Me.lblRevenda.Name = "lblRevenda"
        Me.lblRevenda.Size = New System.Drawing.Size(140, 20)
        Me.lblRevenda.TabIndex = 9
        '
        'lblConsultor
        '
        Me.lblConsultor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblConsultor.Location = New System.Drawing.Point(713, 46)
        Me.lblConsultor.Name = "lblConsultor"
        Me.lblConsultor.Size = New System.Drawing.Size(140, 20)
        Me.lblConsultor.TabIndex = 8
        '
        'lblCnpj
        '
        Me.lblCnpj.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpj.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblCnpj.Location = New System.Drawing.Point(599, 46)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(110, 20)
        Me.lblCnpj.TabIndex = 7
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(283, 46)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(312, 20)
        Me.lblRazao.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(99, 46)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(180, 20)
        Me.lblFantasia.TabIndex = 5
        '
        'lblNumeroOrcamento
        '
        Me.lblNumeroOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroOrcamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroOrcamento.Location = New System.Drawing.Point(5, 46)
        Me.lblNumeroOrcamento.Name = "lblNumeroOrcamento"
        Me.lblNumeroOrcamento.Size = New System.Drawing.Size(90, 20)
        Me.lblNumeroOrcamento.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem14, Me.LayoutControlItem6, Me.lciDataCompetencia, Me.lciBotaoGravaCompetencia})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Dados Cliente"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.lciRevenda})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 71)
        Me.LayoutControlGroup2.Text = "Dados Cliente"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblNumeroOrcamento
        Me.LayoutControlItem1.CustomizationFormText = "Nº Orçamento"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Nº Orçamento"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblFantasia
        Me.LayoutControlItem2.CustomizationFormText = "Nome Fantasia"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(94, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Nome Fantasia"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblRazao
        Me.LayoutControlItem3.CustomizationFormText = "Razão Social"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(278, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(316, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Razão Social"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblCnpj
        Me.LayoutControlItem4.CustomizationFormText = "Cnpj/Cpf"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(594, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Cnpj/Cpf"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblConsultor
        Me.LayoutControlItem5.CustomizationFormText = "Consultor"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(708, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Consultor"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(701, 13)
        '
        'lciRevenda
        '
        Me.lciRevenda.Control = Me.lblRevenda
        Me.lciRevenda.CustomizationFormText = "Revenda"
        Me.lciRevenda.Location = New System.Drawing.Point(852, 0)
        Me.lciRevenda.MaxSize = New System.Drawing.Size(144, 40)
        Me.lciRevenda.MinSize = New System.Drawing.Size(144, 40)
        Me.lciRevenda.Name = "lciRevenda"
        Me.lciRevenda.Size = New System.Drawing.Size(144, 40)
        Me.lciRevenda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRevenda.Text = "Revenda"
        Me.lciRevenda.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRevenda.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Totais"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciManutencao, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(796, 71)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(206, 420)
        Me.LayoutControlGroup3.Text = "Totais"
        '
        'lciManutencao
        '
        Me.lciManutencao.Control = Me.lblValorManutencao
        Me.lciManutencao.CustomizationFormText = "Manutenção"
        Me.lciManutencao.Location = New System.Drawing.Point(0, 0)
        Me.lciManutencao.MaxSize = New System.Drawing.Size(186, 40)
        Me.lciManutencao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciManutencao.Name = "lciManutencao"
        Me.lciManutencao.Size = New System.Drawing.Size(182, 40)
        Me.lciManutencao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciManutencao.Text = "Manutenção"
        Me.lciManutencao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciManutencao.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblSubTotal
        Me.LayoutControlItem8.CustomizationFormText = "SubTotal"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "SubTotal"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblAcrescimo
        Me.LayoutControlItem9.CustomizationFormText = "Acréscimo"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Acréscimo"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblDesconto
        Me.LayoutControlItem10.CustomizationFormText = "Desconto"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Desconto"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblTotal
        Me.LayoutControlItem11.CustomizationFormText = "Total"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Total"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblValorLancado
        Me.LayoutControlItem12.CustomizationFormText = "Valor Lançado"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(182, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Valor Lançado"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblValorPendente
        Me.LayoutControlItem13.CustomizationFormText = "Valor Pendente"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(186, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(182, 131)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Valor Pendente"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.grdControlLancamento
        Me.LayoutControlItem14.CustomizationFormText = "Lançamento"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(145, 40)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(796, 340)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Lançamento (Delete = Exclui forma de Recebimento) (F2= Nos campos Forma Recebiment" & _
            "o/Banco/Plano de Conta = Altera)"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(701, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtObservacao
        Me.LayoutControlItem6.CustomizationFormText = "Observação do Consultor"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 80)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(145, 80)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(628, 80)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Observação do Consultor"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(701, 13)
        '
        'lciDataCompetencia
        '
        Me.lciDataCompetencia.Control = Me.dtpDataCompetencia
        Me.lciDataCompetencia.CustomizationFormText = "Data Emissão"
        Me.lciDataCompetencia.Location = New System.Drawing.Point(628, 71)
        Me.lciDataCompetencia.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataCompetencia.MinSize = New System.Drawing.Size(124, 40)
        Me.lciDataCompetencia.Name = "lciDataCompetencia"
        Me.lciDataCompetencia.Size = New System.Drawing.Size(124, 80)
        Me.lciDataCompetencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataCompetencia.Text = "Data Emissão"
        Me.lciDataCompetencia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataCompetencia.TextSize = New System.Drawing.Size(701, 13)
        '
        'lciBotaoGravaCompetencia
        '
        Me.lciBotaoGravaCompetencia.Control = Me.btnGravaCompentencia
        Me.lciBotaoGravaCompetencia.CustomizationFormText = "lciBotaoGravaCompetencia"
        Me.lciBotaoGravaCompetencia.Location = New System.Drawing.Point(752, 71)
        Me.lciBotaoGravaCompetencia.MaxSize = New System.Drawing.Size(44, 39)
        Me.lciBotaoGravaCompetencia.MinSize = New System.Drawing.Size(44, 39)
        Me.lciBotaoGravaCompetencia.Name = "lciBotaoGravaCompetencia"
        Me.lciBotaoGravaCompetencia.Size = New System.Drawing.Size(44, 80)
        Me.lciBotaoGravaCompetencia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBotaoGravaCompetencia.Text = "lciBotaoGravaCompetencia"
        Me.lciBotaoGravaCompetencia.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBotaoGravaCompetencia.TextToControlDistance = 0
        Me.lciBotaoGravaCompetencia.TextVisible = False
        '
        'Aba_FaturamentoFinalizados
        '
        Me.Aba_FaturamentoFinalizados.Controls.Add(Me.LayoutControl3)
        Me.Aba_FaturamentoFinalizados.Image = CType(resources.GetObject("Aba_FaturamentoFinalizados.Image"), System.Drawing.Image)
        Me.Aba_FaturamentoFinalizados.Name = "Aba_FaturamentoFinalizados"
        Me.Aba_FaturamentoFinalizados.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_FaturamentoFinalizados.Text = "Faturamento(s) Finalizado(s)"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlFaturamento)
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutoFaturamento)
        Me.LayoutControl3.Controls.Add(Me.grdControlOrcamentoFaturado)
        Me.LayoutControl3.Controls.Add(Me.btnProcuraFaturamento)
        Me.LayoutControl3.Controls.Add(Me.txtCriterioFaturamento)
        Me.LayoutControl3.Controls.Add(Me.dtpFinalFaturamento)
        Me.LayoutControl3.Controls.Add(Me.dtpInicialFaturamento)
        Me.LayoutControl3.Controls.Add(Me.cmbOpcaoFaturamento)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlFaturamento
        '
        Me.grdControlFaturamento.Location = New System.Drawing.Point(8, 316)
        Me.grdControlFaturamento.MainView = Me.grdViewFaturamento
        Me.grdControlFaturamento.MenuManager = Me.RibbonControl1
        Me.grdControlFaturamento.Name = "grdControlFaturamento"
        Me.grdControlFaturamento.Size = New System.Drawing.Size(986, 167)
        Me.grdControlFaturamento.TabIndex = 11
        Me.grdControlFaturamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFaturamento})
        '
        'grdViewFaturamento
        '
        Me.grdViewFaturamento.GridControl = Me.grdControlFaturamento
        Me.grdViewFaturamento.Name = "grdViewFaturamento"
        '
        'grdControlProdutoFaturamento
        '
        Me.grdControlProdutoFaturamento.Location = New System.Drawing.Point(8, 316)
        Me.grdControlProdutoFaturamento.MainView = Me.grdViewProdutoFaturamento
        Me.grdControlProdutoFaturamento.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoFaturamento.Name = "grdControlProdutoFaturamento"
        Me.grdControlProdutoFaturamento.Size = New System.Drawing.Size(986, 167)
        Me.grdControlProdutoFaturamento.TabIndex = 10
        Me.grdControlProdutoFaturamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoFaturamento})
        '
        'grdViewProdutoFaturamento
        '
        Me.grdViewProdutoFaturamento.GridControl = Me.grdControlProdutoFaturamento
        Me.grdViewProdutoFaturamento.Name = "grdViewProdutoFaturamento"
        '
        'grdControlOrcamentoFaturado
        '
        Me.grdControlOrcamentoFaturado.Location = New System.Drawing.Point(5, 80)
        Me.grdControlOrcamentoFaturado.MainView = Me.grdViewOrcamentoFaturado
        Me.grdControlOrcamentoFaturado.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentoFaturado.Name = "grdControlOrcamentoFaturado"
        Me.grdControlOrcamentoFaturado.Size = New System.Drawing.Size(992, 207)
        Me.grdControlOrcamentoFaturado.TabIndex = 9
        Me.grdControlOrcamentoFaturado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentoFaturado})
        '
        'grdViewOrcamentoFaturado
        '
        Me.grdViewOrcamentoFaturado.GridControl = Me.grdControlOrcamentoFaturado
        Me.grdViewOrcamentoFaturado.Name = "grdViewOrcamentoFaturado"
        '
        'btnProcuraFaturamento
        '
        Me.btnProcuraFaturamento.Image = CType(resources.GetObject("btnProcuraFaturamento.Image"), System.Drawing.Image)
        Me.btnProcuraFaturamento.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraFaturamento.Location = New System.Drawing.Point(957, 24)
        Me.btnProcuraFaturamento.Name = "btnProcuraFaturamento"
        Me.btnProcuraFaturamento.Size = New System.Drawing.Size(40, 35)
        Me.btnProcuraFaturamento.TabIndex = 8
        Me.btnProcuraFaturamento.Text = "SimpleButton1"
        '
        'txtCriterioFaturamento
        '
        Me.txtCriterioFaturamento.Location = New System.Drawing.Point(397, 40)
        Me.txtCriterioFaturamento.MenuManager = Me.RibbonControl1
        Me.txtCriterioFaturamento.Name = "txtCriterioFaturamento"
        Me.txtCriterioFaturamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterioFaturamento.Properties.Appearance.Options.UseFont = True
        Me.txtCriterioFaturamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioFaturamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioFaturamento.Size = New System.Drawing.Size(556, 20)
        Me.txtCriterioFaturamento.TabIndex = 7
        '
        'dtpFinalFaturamento
        '
        Me.dtpFinalFaturamento.EditValue = New Date(2016, 8, 1, 16, 22, 59, 699)
        Me.dtpFinalFaturamento.EnterMoveNextControl = True
        Me.dtpFinalFaturamento.Location = New System.Drawing.Point(283, 40)
        Me.dtpFinalFaturamento.MenuManager = Me.RibbonControl1
        Me.dtpFinalFaturamento.Name = "dtpFinalFaturamento"
        Me.dtpFinalFaturamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinalFaturamento.Properties.Appearance.Options.UseFont = True
        Me.dtpFinalFaturamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinalFaturamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinalFaturamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalFaturamento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinalFaturamento.Size = New System.Drawing.Size(110, 20)
        Me.dtpFinalFaturamento.TabIndex = 6
        '
        'dtpInicialFaturamento
        '
        Me.dtpInicialFaturamento.EditValue = New Date(2016, 8, 1, 16, 22, 59, 699)
        Me.dtpInicialFaturamento.EnterMoveNextControl = True
        Me.dtpInicialFaturamento.Location = New System.Drawing.Point(169, 40)
        Me.dtpInicialFaturamento.MenuManager = Me.RibbonControl1
        Me.dtpInicialFaturamento.Name = "dtpInicialFaturamento"
        Me.dtpInicialFaturamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicialFaturamento.Properties.Appearance.Options.UseFont = True
        Me.dtpInicialFaturamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicialFaturamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicialFaturamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialFaturamento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialFaturamento.Size = New System.Drawing.Size(110, 20)
        Me.dtpInicialFaturamento.TabIndex = 5
        '
        'cmbOpcaoFaturamento
        '
        Me.cmbOpcaoFaturamento.EnterMoveNextControl = True
        Me.cmbOpcaoFaturamento.Location = New System.Drawing.Point(5, 40)
        Me.cmbOpcaoFaturamento.MenuManager = Me.RibbonControl1
        Me.cmbOpcaoFaturamento.Name = "cmbOpcaoFaturamento"
        Me.cmbOpcaoFaturamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcaoFaturamento.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcaoFaturamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcaoFaturamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcaoFaturamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcaoFaturamento.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcaoFaturamento.Size = New System.Drawing.Size(160, 20)
        Me.cmbOpcaoFaturamento.TabIndex = 4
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
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CustomizationFormText = "Procura"
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.lciDataInicialFaturado, Me.lciDataFinalFaturado, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.TabbedControlGroup1})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControlGroup7.Text = "Procura"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmbOpcaoFaturamento
        Me.LayoutControlItem16.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(164, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Opção de Procura"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciDataInicialFaturado
        '
        Me.lciDataInicialFaturado.Control = Me.dtpInicialFaturamento
        Me.lciDataInicialFaturado.CustomizationFormText = "Data Inicial"
        Me.lciDataInicialFaturado.Location = New System.Drawing.Point(164, 0)
        Me.lciDataInicialFaturado.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicialFaturado.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataInicialFaturado.Name = "lciDataInicialFaturado"
        Me.lciDataInicialFaturado.Size = New System.Drawing.Size(114, 40)
        Me.lciDataInicialFaturado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicialFaturado.Text = "Data Inicial"
        Me.lciDataInicialFaturado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicialFaturado.TextSize = New System.Drawing.Size(106, 13)
        '
        'lciDataFinalFaturado
        '
        Me.lciDataFinalFaturado.Control = Me.dtpFinalFaturamento
        Me.lciDataFinalFaturado.CustomizationFormText = "Data Final"
        Me.lciDataFinalFaturado.Location = New System.Drawing.Point(278, 0)
        Me.lciDataFinalFaturado.MaxSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinalFaturado.MinSize = New System.Drawing.Size(114, 40)
        Me.lciDataFinalFaturado.Name = "lciDataFinalFaturado"
        Me.lciDataFinalFaturado.Size = New System.Drawing.Size(114, 40)
        Me.lciDataFinalFaturado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinalFaturado.Text = "Data Final"
        Me.lciDataFinalFaturado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinalFaturado.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtCriterioFaturamento
        Me.LayoutControlItem21.CustomizationFormText = "Critério de Procura"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(392, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(110, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(560, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Critério de Procura"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.btnProcuraFaturamento
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(952, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "LayoutControlItem22"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextToControlDistance = 0
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.grdControlOrcamentoFaturado
        Me.LayoutControlItem23.CustomizationFormText = "Orçamento(s)"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(996, 227)
        Me.LayoutControlItem23.Text = "Orçamento(s)"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(106, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 267)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup9
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(996, 199)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup8, Me.LayoutControlGroup9})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CustomizationFormText = "Faturamento"
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(990, 171)
        Me.LayoutControlGroup9.Text = "Faturamento"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlFaturamento
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(990, 171)
        Me.LayoutControlItem25.Text = "LayoutControlItem25"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextToControlDistance = 0
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CustomizationFormText = "Produtos"
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(990, 171)
        Me.LayoutControlGroup8.Text = "Produtos"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.grdControlProdutoFaturamento
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(990, 171)
        Me.LayoutControlItem24.Text = "LayoutControlItem24"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextToControlDistance = 0
        Me.LayoutControlItem24.TextVisible = False
        '
        'frm_financeiro_faturamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_faturamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Faturamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Realizados.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutoOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalOrcamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialOrcamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoProcuraOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicialOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinalOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterioOrcamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Lancamento.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dtpDataCompetencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataCompetencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRevenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciManutencao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataCompetencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBotaoGravaCompetencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_FaturamentoFinalizados.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlFaturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFaturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoFaturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoFaturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrcamentoFaturado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamentoFaturado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioFaturamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalFaturamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinalFaturamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialFaturamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialFaturamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcaoFaturamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicialFaturado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinalFaturado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
