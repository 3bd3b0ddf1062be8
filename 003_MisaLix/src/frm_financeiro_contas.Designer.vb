Partial Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    'Nota: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_contas))
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGravarConta = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenScheduleItem1 = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
        Me.SaveScheduleItem1 = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraScheduler.UI.PrintPreviewItem()
        Me.PrintItem1 = New DevExpress.XtraScheduler.UI.PrintItem()
        Me.PrintPageSetupItem1 = New DevExpress.XtraScheduler.UI.PrintPageSetupItem()
        Me.NewAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
        Me.NewRecurringAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem()
        Me.NavigateViewBackwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
        Me.NavigateViewForwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
        Me.GotoTodayItem1 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.ViewZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
        Me.ViewZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
        Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.SwitchToTimelineViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem()
        Me.SwitchToGanttViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
        Me.GroupByNoneItem1 = New DevExpress.XtraScheduler.UI.GroupByNoneItem()
        Me.GroupByDateItem1 = New DevExpress.XtraScheduler.UI.GroupByDateItem()
        Me.GroupByResourceItem1 = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
        Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.ChangeScaleWidthItem1 = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchCompressWeekendItem1 = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
        Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.SwitchCellsAutoHeightItem1 = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
        Me.ChangeSnapToCellsUIItem1 = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
        Me.EditAppointmentQueryItem1 = New DevExpress.XtraScheduler.UI.EditAppointmentQueryItem()
        Me.EditOccurrenceUICommandItem1 = New DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem()
        Me.EditSeriesUICommandItem1 = New DevExpress.XtraScheduler.UI.EditSeriesUICommandItem()
        Me.DeleteAppointmentsItem1 = New DevExpress.XtraScheduler.UI.DeleteAppointmentsItem()
        Me.DeleteOccurrenceItem1 = New DevExpress.XtraScheduler.UI.DeleteOccurrenceItem()
        Me.DeleteSeriesItem1 = New DevExpress.XtraScheduler.UI.DeleteSeriesItem()
        Me.SplitAppointmentItem1 = New DevExpress.XtraScheduler.UI.SplitAppointmentItem()
        Me.ChangeAppointmentStatusItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem()
        Me.ChangeAppointmentLabelItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem()
        Me.ToggleRecurrenceItem1 = New DevExpress.XtraScheduler.UI.ToggleRecurrenceItem()
        Me.ChangeAppointmentReminderItem1 = New DevExpress.XtraScheduler.UI.ChangeAppointmentReminderItem()
        Me.RepositoryItemDuration1 = New DevExpress.XtraScheduler.UI.RepositoryItemDuration()
        Me.btnNovaConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaixarConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContaProgramada = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarContas = New DevExpress.XtraBars.BarButtonItem()
        Me.CalendarToolsRibbonPageCategory1 = New DevExpress.XtraScheduler.UI.CalendarToolsRibbonPageCategory()
        Me.calendario = New DevExpress.XtraScheduler.SchedulerControl()
        Me.ssgStoregeCalendario = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Lancamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObs = New DevExpress.XtraEditors.MemoEdit()
        Me.btnOcultarCalendario = New DevExpress.XtraEditors.SimpleButton()
        Me.chkInvestimento = New DevExpress.XtraEditors.CheckEdit()
        Me.btnManterLista = New DevExpress.XtraEditors.CheckButton()
        Me.btnProcuraContas = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNumeroControle = New DevExpress.XtraEditors.LabelControl()
        Me.lblPagamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblLancamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorLiquido = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblTipoFormaPagamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.btnAtualizaCalendario = New DevExpress.XtraEditors.SimpleButton()
        Me.optDebitoContas = New System.Windows.Forms.RadioButton()
        Me.optCreditoContas = New System.Windows.Forms.RadioButton()
        Me.chkNaoIncluirResultado = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasRecebimento = New DevExpress.XtraEditors.TextEdit()
        Me.dtpVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.dtpEmissao = New DevExpress.XtraEditors.DateEdit()
        Me.cmbCarteiraBoleto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFormaPagamento = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescontoPorcentagem = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoBarras = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroDocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtAcrescimo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescontoValor = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorBruto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoCredorDevedor = New DevExpress.XtraEditors.TextEdit()
        Me.btnSelecionaContas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioProcura = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnProximoCalendario = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVoltaCalendario = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbDataBase = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbOpcaoConta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlContas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoStatusCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataBaseCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnVoltaCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProximoCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnAtualizarContasCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGridContasCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnProcuraContas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnSelecionaTodos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciManterLista = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgGrupoContasGeral = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCheckNaoIncluir = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupoCredorDevedor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNumeroControle = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTipoFormaPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoBanco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciValorLiquido = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDataLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataPagamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciInvestimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOptCredito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOptDebito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Verificar = New DevExpress.XtraTab.XtraTabPage()
        Me.sbcBarControleCalendario = New DevExpress.XtraScheduler.UI.SchedulerBarController()
        Me.tmrCamposInvestimento = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDuration1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssgStoregeCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Lancamento.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInvestimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaoIncluirResultado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasRecebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCarteiraBoleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescontoPorcentagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescontoValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCredorDevedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDataBase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoStatusCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataBaseCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnVoltaCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProximoCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnAtualizarContasCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridContasCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnProcuraContas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnSelecionaTodos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciManterLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupoContasGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCheckNaoIncluir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupoCredorDevedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroControle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTipoFormaPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciValorLiquido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciInvestimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOptCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOptDebito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbcBarControleCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnGravarConta, Me.OpenScheduleItem1, Me.SaveScheduleItem1, Me.PrintPreviewItem1, Me.PrintItem1, Me.PrintPageSetupItem1, Me.NewAppointmentItem1, Me.NewRecurringAppointmentItem1, Me.NavigateViewBackwardItem1, Me.NavigateViewForwardItem1, Me.GotoTodayItem1, Me.ViewZoomInItem1, Me.ViewZoomOutItem1, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToMonthViewItem1, Me.SwitchToTimelineViewItem1, Me.SwitchToGanttViewItem1, Me.GroupByNoneItem1, Me.GroupByDateItem1, Me.GroupByResourceItem1, Me.SwitchTimeScalesItem1, Me.ChangeScaleWidthItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchCompressWeekendItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.SwitchCellsAutoHeightItem1, Me.ChangeSnapToCellsUIItem1, Me.EditAppointmentQueryItem1, Me.EditOccurrenceUICommandItem1, Me.EditSeriesUICommandItem1, Me.DeleteAppointmentsItem1, Me.DeleteOccurrenceItem1, Me.DeleteSeriesItem1, Me.SplitAppointmentItem1, Me.ChangeAppointmentStatusItem1, Me.ChangeAppointmentLabelItem1, Me.ToggleRecurrenceItem1, Me.ChangeAppointmentReminderItem1, Me.btnNovaConta, Me.btnExcluirConta, Me.btnBaixarConta, Me.btnContaProgramada, Me.btnVoltar, Me.btnImprimirLista, Me.btnAlterarContas})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 49
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.CalendarToolsRibbonPageCategory1})
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemDuration1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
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
        'btnGravarConta
        '
        Me.btnGravarConta.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravarConta.Glyph = CType(resources.GetObject("btnGravarConta.Glyph"), System.Drawing.Image)
        Me.btnGravarConta.Id = 2
        Me.btnGravarConta.LargeGlyph = CType(resources.GetObject("btnGravarConta.LargeGlyph"), System.Drawing.Image)
        Me.btnGravarConta.Name = "btnGravarConta"
        '
        'OpenScheduleItem1
        '
        Me.OpenScheduleItem1.Id = 3
        Me.OpenScheduleItem1.Name = "OpenScheduleItem1"
        '
        'SaveScheduleItem1
        '
        Me.SaveScheduleItem1.Id = 4
        Me.SaveScheduleItem1.Name = "SaveScheduleItem1"
        '
        'PrintPreviewItem1
        '
        Me.PrintPreviewItem1.Id = 5
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        '
        'PrintItem1
        '
        Me.PrintItem1.Id = 6
        Me.PrintItem1.Name = "PrintItem1"
        '
        'PrintPageSetupItem1
        '
        Me.PrintPageSetupItem1.Id = 7
        Me.PrintPageSetupItem1.Name = "PrintPageSetupItem1"
        '
        'NewAppointmentItem1
        '
        Me.NewAppointmentItem1.Id = 8
        Me.NewAppointmentItem1.Name = "NewAppointmentItem1"
        '
        'NewRecurringAppointmentItem1
        '
        Me.NewRecurringAppointmentItem1.Id = 9
        Me.NewRecurringAppointmentItem1.Name = "NewRecurringAppointmentItem1"
        '
        'NavigateViewBackwardItem1
        '
        Me.NavigateViewBackwardItem1.Id = 10
        Me.NavigateViewBackwardItem1.Name = "NavigateViewBackwardItem1"
        '
        'NavigateViewForwardItem1
        '
        Me.NavigateViewForwardItem1.Id = 11
        Me.NavigateViewForwardItem1.Name = "NavigateViewForwardItem1"
        '
        'GotoTodayItem1
        '
        Me.GotoTodayItem1.Id = 12
        Me.GotoTodayItem1.Name = "GotoTodayItem1"
        '
        'ViewZoomInItem1
        '
        Me.ViewZoomInItem1.Id = 13
        Me.ViewZoomInItem1.Name = "ViewZoomInItem1"
        '
        'ViewZoomOutItem1
        '
        Me.ViewZoomOutItem1.Id = 14
        Me.ViewZoomOutItem1.Name = "ViewZoomOutItem1"
        '
        'SwitchToDayViewItem1
        '
        Me.SwitchToDayViewItem1.Id = 15
        Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
        '
        'SwitchToWorkWeekViewItem1
        '
        Me.SwitchToWorkWeekViewItem1.Id = 16
        Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
        '
        'SwitchToWeekViewItem1
        '
        Me.SwitchToWeekViewItem1.Id = 17
        Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
        '
        'SwitchToMonthViewItem1
        '
        Me.SwitchToMonthViewItem1.Id = 18
        Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
        '
        'SwitchToTimelineViewItem1
        '
        Me.SwitchToTimelineViewItem1.Id = 19
        Me.SwitchToTimelineViewItem1.Name = "SwitchToTimelineViewItem1"
        '
        'SwitchToGanttViewItem1
        '
        Me.SwitchToGanttViewItem1.Id = 20
        Me.SwitchToGanttViewItem1.Name = "SwitchToGanttViewItem1"
        '
        'GroupByNoneItem1
        '
        Me.GroupByNoneItem1.Id = 21
        Me.GroupByNoneItem1.Name = "GroupByNoneItem1"
        '
        'GroupByDateItem1
        '
        Me.GroupByDateItem1.Id = 22
        Me.GroupByDateItem1.Name = "GroupByDateItem1"
        '
        'GroupByResourceItem1
        '
        Me.GroupByResourceItem1.Id = 23
        Me.GroupByResourceItem1.Name = "GroupByResourceItem1"
        '
        'SwitchTimeScalesItem1
        '
        Me.SwitchTimeScalesItem1.Id = 24
        Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
        '
        'ChangeScaleWidthItem1
        '
        Me.ChangeScaleWidthItem1.Edit = Me.RepositoryItemSpinEdit1
        Me.ChangeScaleWidthItem1.Id = 25
        Me.ChangeScaleWidthItem1.Name = "ChangeScaleWidthItem1"
        Me.ChangeScaleWidthItem1.UseCommandCaption = True
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'SwitchTimeScalesCaptionItem1
        '
        Me.SwitchTimeScalesCaptionItem1.Id = 26
        Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
        '
        'SwitchCompressWeekendItem1
        '
        Me.SwitchCompressWeekendItem1.Id = 27
        Me.SwitchCompressWeekendItem1.Name = "SwitchCompressWeekendItem1"
        '
        'SwitchShowWorkTimeOnlyItem1
        '
        Me.SwitchShowWorkTimeOnlyItem1.Id = 28
        Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
        '
        'SwitchCellsAutoHeightItem1
        '
        Me.SwitchCellsAutoHeightItem1.Id = 29
        Me.SwitchCellsAutoHeightItem1.Name = "SwitchCellsAutoHeightItem1"
        '
        'ChangeSnapToCellsUIItem1
        '
        Me.ChangeSnapToCellsUIItem1.Id = 30
        Me.ChangeSnapToCellsUIItem1.Name = "ChangeSnapToCellsUIItem1"
        '
        'EditAppointmentQueryItem1
        '
        Me.EditAppointmentQueryItem1.Id = 31
        Me.EditAppointmentQueryItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditOccurrenceUICommandItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.EditSeriesUICommandItem1)})
        Me.EditAppointmentQueryItem1.Name = "EditAppointmentQueryItem1"
        Me.EditAppointmentQueryItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'EditOccurrenceUICommandItem1
        '
        Me.EditOccurrenceUICommandItem1.Id = 32
        Me.EditOccurrenceUICommandItem1.Name = "EditOccurrenceUICommandItem1"
        '
        'EditSeriesUICommandItem1
        '
        Me.EditSeriesUICommandItem1.Id = 33
        Me.EditSeriesUICommandItem1.Name = "EditSeriesUICommandItem1"
        '
        'DeleteAppointmentsItem1
        '
        Me.DeleteAppointmentsItem1.Id = 34
        Me.DeleteAppointmentsItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteOccurrenceItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteSeriesItem1)})
        Me.DeleteAppointmentsItem1.Name = "DeleteAppointmentsItem1"
        Me.DeleteAppointmentsItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'DeleteOccurrenceItem1
        '
        Me.DeleteOccurrenceItem1.Id = 35
        Me.DeleteOccurrenceItem1.Name = "DeleteOccurrenceItem1"
        '
        'DeleteSeriesItem1
        '
        Me.DeleteSeriesItem1.Id = 36
        Me.DeleteSeriesItem1.Name = "DeleteSeriesItem1"
        '
        'SplitAppointmentItem1
        '
        Me.SplitAppointmentItem1.Id = 37
        Me.SplitAppointmentItem1.Name = "SplitAppointmentItem1"
        '
        'ChangeAppointmentStatusItem1
        '
        Me.ChangeAppointmentStatusItem1.Id = 38
        Me.ChangeAppointmentStatusItem1.Name = "ChangeAppointmentStatusItem1"
        '
        'ChangeAppointmentLabelItem1
        '
        Me.ChangeAppointmentLabelItem1.Id = 39
        Me.ChangeAppointmentLabelItem1.Name = "ChangeAppointmentLabelItem1"
        '
        'ToggleRecurrenceItem1
        '
        Me.ToggleRecurrenceItem1.Id = 40
        Me.ToggleRecurrenceItem1.Name = "ToggleRecurrenceItem1"
        '
        'ChangeAppointmentReminderItem1
        '
        Me.ChangeAppointmentReminderItem1.Edit = Me.RepositoryItemDuration1
        Me.ChangeAppointmentReminderItem1.Id = 41
        Me.ChangeAppointmentReminderItem1.Name = "ChangeAppointmentReminderItem1"
        '
        'RepositoryItemDuration1
        '
        Me.RepositoryItemDuration1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemDuration1.AutoHeight = False
        Me.RepositoryItemDuration1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton(){New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDuration1.Name = "RepositoryItemDuration1"
        Me.RepositoryItemDuration1.NullValuePromptShowForEmptyValue = True
        Me.RepositoryItemDuration1.ShowEmptyItem = True
        Me.RepositoryItemDuration1.ValidateOnEnterKey = True
        '
        'btnNovaConta
        '
        Me.btnNovaConta.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conta(F3)"
        Me.btnNovaConta.Glyph = CType(resources.GetObject("btnNovaConta.Glyph"), System.Drawing.Image)
        Me.btnNovaConta.Id = 42
        Me.btnNovaConta.LargeGlyph = CType(resources.GetObject("btnNovaConta.LargeGlyph"), System.Drawing.Image)
        Me.btnNovaConta.Name = "btnNovaConta"
        '
        'btnExcluirConta
        '
        Me.btnExcluirConta.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conta(F8)"
        Me.btnExcluirConta.Glyph = CType(resources.GetObject("btnExcluirConta.Glyph"), System.Drawing.Image)
        Me.btnExcluirConta.Id = 43
        Me.btnExcluirConta.LargeGlyph = CType(resources.GetObject("btnExcluirConta.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirConta.Name = "btnExcluirConta"
        '
        'btnBaixarConta
        '
        Me.btnBaixarConta.Caption = "Baixar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conta(F9)"
        Me.btnBaixarConta.Glyph = CType(resources.GetObject("btnBaixarConta.Glyph"), System.Drawing.Image)
        Me.btnBaixarConta.Id = 44
        Me.btnBaixarConta.LargeGlyph = CType(resources.GetObject("btnBaixarConta.LargeGlyph"), System.Drawing.Image)
        Me.btnBaixarConta.Name = "btnBaixarConta"
        '
        'btnContaProgramada
        '
        Me.btnContaProgramada.Caption = "Conta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programada"
        Me.btnContaProgramada.Glyph = CType(resources.GetObject("btnContaProgramada.Glyph"), System.Drawing.Image)
        Me.btnContaProgramada.Id = 45
        Me.btnContaProgramada.LargeGlyph = CType(resources.GetObject("btnContaProgramada.LargeGlyph"), System.Drawing.Image)
        Me.btnContaProgramada.Name = "btnContaProgramada"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 46
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Listagem"
        Me.btnImprimirLista.Glyph = CType(resources.GetObject("btnImprimirLista.Glyph"), System.Drawing.Image)
        Me.btnImprimirLista.Id = 47
        Me.btnImprimirLista.LargeGlyph = CType(resources.GetObject("btnImprimirLista.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        '
        'btnAlterarContas
        '
        Me.btnAlterarContas.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contas"
        Me.btnAlterarContas.Glyph = CType(resources.GetObject("btnAlterarContas.Glyph"), System.Drawing.Image)
        Me.btnAlterarContas.Id = 48
        Me.btnAlterarContas.LargeGlyph = CType(resources.GetObject("btnAlterarContas.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterarContas.Name = "btnAlterarContas"
        '
        'CalendarToolsRibbonPageCategory1
        '
        Me.CalendarToolsRibbonPageCategory1.Control = Me.calendario
        Me.CalendarToolsRibbonPageCategory1.Name = "CalendarToolsRibbonPageCategory1"
        '
        'calendario
        '
        Me.calendario.Appearance.HeaderCaptionLine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Appearance.HeaderCaptionLine.Options.UseFont = True
        Me.calendario.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calendario.Location = New System.Drawing.Point(533, 260)
        Me.calendario.MenuManager = Me.RibbonControl1
        Me.calendario.Name = "calendario"
        Me.calendario.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Auto
        Me.calendario.Size = New System.Drawing.Size(464, 226)
        Me.calendario.Start = New Date(2015, 12, 8, 0, 0, 0, 0)
        Me.calendario.Storage = Me.ssgStoregeCalendario
        Me.calendario.TabIndex = 0
        Me.calendario.Text = "SchedulerControl1"
        Me.calendario.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.calendario.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup8, Me.RibbonPageGroup7, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnNovaConta)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravarConta)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluirConta)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnBaixarConta)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnContaProgramada)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnAlterarContas)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnImprimirLista)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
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
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Lancamento
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 522)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Lancamento, Me.Aba_Verificar})
        '
        'Aba_Lancamento
        '
        Me.Aba_Lancamento.Controls.Add(Me.LayoutControl1)
        Me.Aba_Lancamento.Image = CType(resources.GetObject("Aba_Lancamento.Image"), System.Drawing.Image)
        Me.Aba_Lancamento.Name = "Aba_Lancamento"
        Me.Aba_Lancamento.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Lancamento.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.txtObs)
        Me.LayoutControl1.Controls.Add(Me.btnOcultarCalendario)
        Me.LayoutControl1.Controls.Add(Me.chkInvestimento)
        Me.LayoutControl1.Controls.Add(Me.btnManterLista)
        Me.LayoutControl1.Controls.Add(Me.btnProcuraContas)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroControle)
        Me.LayoutControl1.Controls.Add(Me.lblPagamento)
        Me.LayoutControl1.Controls.Add(Me.lblLancamento)
        Me.LayoutControl1.Controls.Add(Me.lblValorLiquido)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoBanco)
        Me.LayoutControl1.Controls.Add(Me.lblTipoFormaPagamento)
        Me.LayoutControl1.Controls.Add(Me.lblPlano4)
        Me.LayoutControl1.Controls.Add(Me.lblPlano3)
        Me.LayoutControl1.Controls.Add(Me.txtPlano1)
        Me.LayoutControl1.Controls.Add(Me.lblPlano2)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.btnAtualizaCalendario)
        Me.LayoutControl1.Controls.Add(Me.optDebitoContas)
        Me.LayoutControl1.Controls.Add(Me.optCreditoContas)
        Me.LayoutControl1.Controls.Add(Me.chkNaoIncluirResultado)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoBanco)
        Me.LayoutControl1.Controls.Add(Me.txtDiasRecebimento)
        Me.LayoutControl1.Controls.Add(Me.dtpVencimento)
        Me.LayoutControl1.Controls.Add(Me.dtpEmissao)
        Me.LayoutControl1.Controls.Add(Me.cmbCarteiraBoleto)
        Me.LayoutControl1.Controls.Add(Me.txtFormaPagamento)
        Me.LayoutControl1.Controls.Add(Me.txtDescontoPorcentagem)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoBarras)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroDocumento)
        Me.LayoutControl1.Controls.Add(Me.txtAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.txtDescontoValor)
        Me.LayoutControl1.Controls.Add(Me.txtValorBruto)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCredorDevedor)
        Me.LayoutControl1.Controls.Add(Me.btnSelecionaContas)
        Me.LayoutControl1.Controls.Add(Me.txtCriterioProcura)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.btnProximoCalendario)
        Me.LayoutControl1.Controls.Add(Me.btnVoltaCalendario)
        Me.LayoutControl1.Controls.Add(Me.cmbDataBase)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcaoConta)
        Me.LayoutControl1.Controls.Add(Me.grdControlContas)
        Me.LayoutControl1.Controls.Add(Me.calendario)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(707, 456, 250, 350)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtObs
        '
        Me.txtObs.Location = New System.Drawing.Point(5, 416)
        Me.txtObs.MenuManager = Me.RibbonControl1
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObs.Size = New System.Drawing.Size(518, 70)
        Me.txtObs.TabIndex = 24
        Me.txtObs.UseOptimizedRendering = True
        '
        'btnOcultarCalendario
        '
        Me.btnOcultarCalendario.Image = CType(resources.GetObject("btnOcultarCalendario.Image"), System.Drawing.Image)
        Me.btnOcultarCalendario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOcultarCalendario.Location = New System.Drawing.Point(957, 24)
        Me.btnOcultarCalendario.Name = "btnOcultarCalendario"
        Me.btnOcultarCalendario.Size = New System.Drawing.Size(40, 40)
        ToolTipTitleItem2.Text = "Calendário"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Oculta ou Visualiza o calendário de contas"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        Me.btnOcultarCalendario.SuperTip = SuperToolTip1
        Me.btnOcultarCalendario.TabIndex = 64
        Me.btnOcultarCalendario.Text = "SimpleButton1"
        '
        'chkInvestimento
        '
        Me.chkInvestimento.EnterMoveNextControl = True
        Me.chkInvestimento.Location = New System.Drawing.Point(267, 376)
        Me.chkInvestimento.MaximumSize = New System.Drawing.Size(100, 20)
        Me.chkInvestimento.MenuManager = Me.RibbonControl1
        Me.chkInvestimento.Name = "chkInvestimento"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
