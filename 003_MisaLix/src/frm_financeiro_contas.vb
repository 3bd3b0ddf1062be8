' Declares the DevExpress components of a ribbon form that combines a scheduler calendar, a grid
' of accounts with two filter combo boxes, and a panel of read-only labels, split across two tab
' pages. Every control is a Friend WithEvents field, so any method in the class can reach it and
' attach handlers with Handles clauses. A field stays bound to its handlers even when a new
' control is assigned to it. Most editors are positioned by a paired LayoutControlItem inside
' LayoutControl1 rather than by coordinates. The public txtSetorCadastro field is the only member
' that lives outside the designer-style declarations.
Imports DevExpress.XtraTab

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container that tracks non-visual components such as the timer so they can be disposed
    ''' together with the form; like any VB field it is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The ribbon owns the page, page groups and bar items declared below, and RibbonStatusBar1 is
    ''' the strip docked beneath it.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    ''' <summary>
    ''' DefaultLookAndFeel sets the default skin for every DevExpress control in the application,
    ''' not just this form, so changing it affects other forms too.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Bar buttons raise ItemClick rather than Click, so handlers must be declared as Handles
    ''' btnGravarConta.ItemClick.
    ''' </summary>
    Friend WithEvents btnGravarConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Lancamento As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_Verificar As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The scheduler control is only a view; appointments live in ssgStoregeCalendario, so adding
    ''' or removing appointments has to go through the storage for the calendar to show them.
    ''' </summary>
    Friend WithEvents calendario As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents ssgStoregeCalendario As DevExpress.XtraScheduler.SchedulerStorage
    ''' <summary>
    ''' Each lci field wraps exactly one control and places it inside a group of LayoutControl1; the
    ''' layout item, not the control, decides size and caption.
    ''' </summary>
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Hiding this item collapses the calendar's space in the layout, which lets the remaining
    ''' items grow into it.
    ''' </summary>
    Friend WithEvents lciCalendario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The GridControl is only the container; columns, focused row and selection belong to
    ''' grdViewContas, so row logic should query the view.
    ''' </summary>
    Friend WithEvents grdControlContas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciGridContasCalendario As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' ComboBoxEdit returns its choice as an Object through EditValue or SelectedIndex, so readers
    ''' must convert it before comparing.
    ''' </summary>
    Friend WithEvents cmbOpcaoConta As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciOpcaoStatusCalendario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbDataBase As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lciDataBaseCalendario As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The scheduler UI items through ToggleRecurrenceItem1 each run a built-in scheduler command
    ''' against the SchedulerControl they are bound to. They work without any handler code, and they
    ''' enable or disable themselves from the scheduler's state.
    ''' </summary>
    Friend WithEvents OpenScheduleItem1 As DevExpress.XtraScheduler.UI.OpenScheduleItem
    Friend WithEvents SaveScheduleItem1 As DevExpress.XtraScheduler.UI.SaveScheduleItem
    Friend WithEvents PrintPreviewItem1 As DevExpress.XtraScheduler.UI.PrintPreviewItem
    Friend WithEvents PrintItem1 As DevExpress.XtraScheduler.UI.PrintItem
    Friend WithEvents PrintPageSetupItem1 As DevExpress.XtraScheduler.UI.PrintPageSetupItem
    Friend WithEvents NewAppointmentItem1 As DevExpress.XtraScheduler.UI.NewAppointmentItem
    Friend WithEvents NewRecurringAppointmentItem1 As DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem
    Friend WithEvents NavigateViewBackwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewBackwardItem
    Friend WithEvents NavigateViewForwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewForwardItem
    Friend WithEvents GotoTodayItem1 As DevExpress.XtraScheduler.UI.GotoTodayItem
    Friend WithEvents ViewZoomInItem1 As DevExpress.XtraScheduler.UI.ViewZoomInItem
    Friend WithEvents ViewZoomOutItem1 As DevExpress.XtraScheduler.UI.ViewZoomOutItem
    Friend WithEvents SwitchToDayViewItem1 As DevExpress.XtraScheduler.UI.SwitchToDayViewItem
    Friend WithEvents SwitchToWorkWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem
    Friend WithEvents SwitchToWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWeekViewItem
    Friend WithEvents SwitchToMonthViewItem1 As DevExpress.XtraScheduler.UI.SwitchToMonthViewItem
    Friend WithEvents SwitchToTimelineViewItem1 As DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem
    Friend WithEvents SwitchToGanttViewItem1 As DevExpress.XtraScheduler.UI.SwitchToGanttViewItem
    Friend WithEvents GroupByNoneItem1 As DevExpress.XtraScheduler.UI.GroupByNoneItem
    Friend WithEvents GroupByDateItem1 As DevExpress.XtraScheduler.UI.GroupByDateItem
    Friend WithEvents GroupByResourceItem1 As DevExpress.XtraScheduler.UI.GroupByResourceItem
    Friend WithEvents SwitchTimeScalesItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesItem
    Friend WithEvents ChangeScaleWidthItem1 As DevExpress.XtraScheduler.UI.ChangeScaleWidthItem
    ''' <summary>
    ''' A repository item is an editor template shared by bar edit items; it is not a control on the
    ''' form by itself.
    ''' </summary>
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents SwitchTimeScalesCaptionItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem
    Friend WithEvents SwitchCompressWeekendItem1 As DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem
    Friend WithEvents SwitchShowWorkTimeOnlyItem1 As DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem
    Friend WithEvents SwitchCellsAutoHeightItem1 As DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem
    Friend WithEvents ChangeSnapToCellsUIItem1 As DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem
    Friend WithEvents EditAppointmentQueryItem1 As DevExpress.XtraScheduler.UI.EditAppointmentQueryItem
    Friend WithEvents EditOccurrenceUICommandItem1 As DevExpress.XtraScheduler.UI.EditOccurrenceUICommandItem
    Friend WithEvents EditSeriesUICommandItem1 As DevExpress.XtraScheduler.UI.EditSeriesUICommandItem
    Friend WithEvents DeleteAppointmentsItem1 As DevExpress.XtraScheduler.UI.DeleteAppointmentsItem
    Friend WithEvents DeleteOccurrenceItem1 As DevExpress.XtraScheduler.UI.DeleteOccurrenceItem
    Friend WithEvents DeleteSeriesItem1 As DevExpress.XtraScheduler.UI.DeleteSeriesItem
    Friend WithEvents SplitAppointmentItem1 As DevExpress.XtraScheduler.UI.SplitAppointmentItem
    Friend WithEvents ChangeAppointmentStatusItem1 As DevExpress.XtraScheduler.UI.ChangeAppointmentStatusItem
    Friend WithEvents ChangeAppointmentLabelItem1 As DevExpress.XtraScheduler.UI.ChangeAppointmentLabelItem
    Friend WithEvents ToggleRecurrenceItem1 As DevExpress.XtraScheduler.UI.ToggleRecurrenceItem
    ''' <summary>
    ''' The lbl fields are LabelControls, which only display text, so the account details shown in
    ''' them cannot be edited by the user.
    ''' </summary>
    Friend WithEvents lciFantasia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblRazao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciRazao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPlano2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciPlano2 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Among the plan fields this one is a TextEdit rather than a label, so its value is read
    ''' through EditValue or Text and can be typed into.
    ''' </summary>
    Friend WithEvents txtPlano1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciPlano1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPlano3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciPlano3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPlano4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciPlano4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTipoFormaPagamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTipoFormaPagamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblDescricaoBanco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDescricaoBanco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblValorLiquido As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciValorLiquido As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLancamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDataLancamento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblPagamento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciDataPagamento As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Nested layout groups give a frame and caption to the label items above.
    ''' </summary>
    Friend WithEvents lciGrupoCredorDevedor As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblNumeroControle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNumeroControle As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each ribbon button from here on is declared next to its own RibbonPageGroup. That pairing
    ''' puts every action in a separately captioned block of RibbonPage1.
    ''' </summary>
    Friend WithEvents btnNovaConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExcluirConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnBaixarConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnContaProgramada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' SimpleButton raises an ordinary Click event, unlike the ribbon bar items, which raise
    ''' ItemClick.
    ''' </summary>
    Friend WithEvents btnProcuraContas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lciBtnSelecionaTodos As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' CheckButton keeps a Checked state that toggles on each click, so its value can be read later
    ''' instead of reacting only to the click.
    ''' </summary>
    Friend WithEvents btnManterLista As DevExpress.XtraEditors.CheckButton
    Friend WithEvents lciManterLista As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' CheckEdit reports its state through Checked and raises CheckedChanged whenever that state
    ''' changes.
    ''' </summary>
    Friend WithEvents chkInvestimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciInvestimento As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread, so its handler may update controls directly;
    ''' it ticks only while Enabled is True.
    ''' </summary>
    Friend WithEvents tmrCamposInvestimento As System.Windows.Forms.Timer
    Friend WithEvents btnOcultarCalendario As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This button and RibbonPageGroup8 follow the same one-button-per-group pairing as the earlier
    ''' ribbon actions.
    ''' </summary>
    Friend WithEvents btnAlterarContas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Like every lci field, these items only position and caption a control; setting an item's
    ''' Visibility to Never hides that control and lets neighbouring items take its space.
    ''' </summary>
    Friend WithEvents lciOptCredito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOptDebito As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

#Region "variaveis"

    'variavel AcbrBoleto
    Public txtSetorCadastro As SetorCadastro
#End Region


End Class
