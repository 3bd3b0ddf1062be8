Partial Class frm_compras_entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compras_entrega))
        Dim TimeRuler10 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler18 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.rbControlCalendarioEntrega = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnImprimirPedidosData = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.SwitchToTimelineViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem()
        Me.SwitchToGanttViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
        Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.ChangeScaleWidthItem1 = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchCompressWeekendItem1 = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
        Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.SwitchCellsAutoHeightItem1 = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
        Me.ChangeSnapToCellsUIItem1 = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirCalendario = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenScheduleItem1 = New DevExpress.XtraScheduler.UI.OpenScheduleItem()
        Me.SaveScheduleItem1 = New DevExpress.XtraScheduler.UI.SaveScheduleItem()
        Me.PrintPreviewItem1 = New DevExpress.XtraScheduler.UI.PrintPreviewItem()
        Me.PrintItem1 = New DevExpress.XtraScheduler.UI.PrintItem()
        Me.PrintPageSetupItem1 = New DevExpress.XtraScheduler.UI.PrintPageSetupItem()
        Me.ViewRibbonPage1 = New DevExpress.XtraScheduler.UI.ViewRibbonPage()
        Me.ActiveViewRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.ActiveViewRibbonPageGroup()
        Me.TimeScaleRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.TimeScaleRibbonPageGroup()
        Me.LayoutRibbonPageGroup1 = New DevExpress.XtraScheduler.UI.LayoutRibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rsBarCalendarioEntrega = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.layoutControlForm = New DevExpress.XtraLayout.LayoutControl()
        Me.grpControlDadosEntrega = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtMemoObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlProdutosFornecedoresEntrega = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFornecedoresEntrega = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFornecedoresEntrega = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresEntrega = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupDadosEntrega = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemFornecedoresEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemProdutosFornecedoresEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpControlCalendario = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.schlrControlCalendarioEntrega = New DevExpress.XtraScheduler.SchedulerControl()
        Me.schlrStorageCalendarioEntrega = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.gpControlTotalizadores = New DevExpress.XtraEditors.GroupControl()
        Me.txtTotalEntregaPendente = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalEntregaAtraso = New DevExpress.XtraEditors.TextEdit()
        Me.lblTotalEntregasPendente = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotalEntregaAtraso = New DevExpress.XtraEditors.LabelControl()
        Me.grpControlOpcaoVisualizacao = New DevExpress.XtraEditors.GroupControl()
        Me.btnAtualizaOpcaoVisualizacao = New DevExpress.XtraEditors.SimpleButton()
        Me.cboOpcaoVisualizacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblOpcaoVisualizacao = New DevExpress.XtraEditors.LabelControl()
        Me.layoutControlGroupCalendario = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemOpcaoVisualizacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemTotalEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemCalendarioEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dtnCalendarioEntrega = New DevExpress.XtraScheduler.DateNavigator()
        Me.layoutControlGroupCalendarioEntrega = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemdtnCalendarioEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemCalendario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemDadosEntrega = New DevExpress.XtraLayout.LayoutControlItem()
        Me.schlrBarControllerCalendarioEntrega = New DevExpress.XtraScheduler.UI.SchedulerBarController()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.rbControlCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlForm.SuspendLayout()
        CType(Me.grpControlDadosEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlDadosEntrega.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtMemoObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupDadosEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlCalendario.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.schlrControlCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.schlrStorageCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpControlTotalizadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpControlTotalizadores.SuspendLayout()
        CType(Me.txtTotalEntregaPendente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalEntregaAtraso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlOpcaoVisualizacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlOpcaoVisualizacao.SuspendLayout()
        CType(Me.cboOpcaoVisualizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemOpcaoVisualizacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemTotalEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtnCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemdtnCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemDadosEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.schlrBarControllerCalendarioEntrega, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbControlCalendarioEntrega
        '
        Me.rbControlCalendarioEntrega.ExpandCollapseItem.Id = 0
        Me.rbControlCalendarioEntrega.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbControlCalendarioEntrega.ExpandCollapseItem, Me.btnImprimirPedidosData, Me.bsItemGw, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToMonthViewItem1, Me.SwitchToTimelineViewItem1, Me.SwitchToGanttViewItem1, Me.SwitchTimeScalesItem1, Me.ChangeScaleWidthItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchCompressWeekendItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.SwitchCellsAutoHeightItem1, Me.ChangeSnapToCellsUIItem1, Me.btnVoltar, Me.btnImprimirCalendario, Me.OpenScheduleItem1, Me.SaveScheduleItem1, Me.PrintPreviewItem1, Me.PrintItem1, Me.PrintPageSetupItem1, Me.lblEmpresa})
        Me.rbControlCalendarioEntrega.Location = New System.Drawing.Point(0, 0)
        Me.rbControlCalendarioEntrega.MaxItemId = 24
        Me.rbControlCalendarioEntrega.Name = "rbControlCalendarioEntrega"
        Me.rbControlCalendarioEntrega.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ViewRibbonPage1})
        Me.rbControlCalendarioEntrega.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1})
        Me.rbControlCalendarioEntrega.ShowCategoryInCaption = False
        Me.rbControlCalendarioEntrega.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlCalendarioEntrega.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlCalendarioEntrega.Size = New System.Drawing.Size(1008, 115)
        Me.rbControlCalendarioEntrega.StatusBar = Me.rsBarCalendarioEntrega
        Me.rbControlCalendarioEntrega.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnImprimirPedidosData
        '
        Me.btnImprimirPedidosData.Caption = "Imprimir Pedidos"
        Me.btnImprimirPedidosData.Id = 1
        Me.btnImprimirPedidosData.LargeGlyph = CType(resources.GetObject("btnImprimirPedidosData.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirPedidosData.Name = "btnImprimirPedidosData"
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 2
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SwitchToDayViewItem1
        '
        Me.SwitchToDayViewItem1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.SwitchToDayViewItem1.Id = 3
        Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
        '
        'SwitchToWorkWeekViewItem1
        '
        Me.SwitchToWorkWeekViewItem1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.SwitchToWorkWeekViewItem1.Id = 4
        Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
        '
        'SwitchToWeekViewItem1
        '
        Me.SwitchToWeekViewItem1.Id = 5
        Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
        '
        'SwitchToMonthViewItem1
        '
        Me.SwitchToMonthViewItem1.Id = 6
        Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
        '
        'SwitchToTimelineViewItem1
        '
        Me.SwitchToTimelineViewItem1.Id = 7
        Me.SwitchToTimelineViewItem1.Name = "SwitchToTimelineViewItem1"
        Me.SwitchToTimelineViewItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SwitchToGanttViewItem1
        '
        Me.SwitchToGanttViewItem1.Id = 8
        Me.SwitchToGanttViewItem1.Name = "SwitchToGanttViewItem1"
        Me.SwitchToGanttViewItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SwitchTimeScalesItem1
        '
        Me.SwitchTimeScalesItem1.Id = 9
        Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
        '
        'ChangeScaleWidthItem1
        '
        Me.ChangeScaleWidthItem1.Edit = Me.RepositoryItemSpinEdit1
        Me.ChangeScaleWidthItem1.Id = 10
        Me.ChangeScaleWidthItem1.Name = "ChangeScaleWidthItem1"
        Me.ChangeScaleWidthItem1.UseCommandCaption = True
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'SwitchTimeScalesCaptionItem1
        '
        Me.SwitchTimeScalesCaptionItem1.Id = 11
        Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
        '
        'SwitchCompressWeekendItem1
        '
        Me.SwitchCompressWeekendItem1.Id = 12
        Me.SwitchCompressWeekendItem1.Name = "SwitchCompressWeekendItem1"
        '
        'SwitchShowWorkTimeOnlyItem1
        '
        Me.SwitchShowWorkTimeOnlyItem1.Id = 13
        Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
        '
        'SwitchCellsAutoHeightItem1
        '
        Me.SwitchCellsAutoHeightItem1.Id = 14
        Me.SwitchCellsAutoHeightItem1.Name = "SwitchCellsAutoHeightItem1"
        '
        'ChangeSnapToCellsUIItem1
        '
        Me.ChangeSnapToCellsUIItem1.Id = 15
        Me.ChangeSnapToCellsUIItem1.Name = "ChangeSnapToCellsUIItem1"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 16
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimirCalendario
        '
        Me.btnImprimirCalendario.Caption = "Imprimir Calendário"
        Me.btnImprimirCalendario.Glyph = CType(resources.GetObject("btnImprimirCalendario.Glyph"), System.Drawing.Image)
        Me.btnImprimirCalendario.Id = 17
        Me.btnImprimirCalendario.LargeGlyph = CType(resources.GetObject("btnImprimirCalendario.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirCalendario.Name = "btnImprimirCalendario"
        '
        'OpenScheduleItem1
        '
        Me.OpenScheduleItem1.Id = 18
        Me.OpenScheduleItem1.Name = "OpenScheduleItem1"
        '
        'SaveScheduleItem1
        '
        Me.SaveScheduleItem1.Id = 19
        Me.SaveScheduleItem1.Name = "SaveScheduleItem1"
        '
        'PrintPreviewItem1
        '
        Me.PrintPreviewItem1.Id = 20
        Me.PrintPreviewItem1.Name = "PrintPreviewItem1"
        '
        'PrintItem1
        '
        Me.PrintItem1.Id = 21
        Me.PrintItem1.Name = "PrintItem1"
        '
        'PrintPageSetupItem1
        '
        Me.PrintPageSetupItem1.Id = 22
        Me.PrintPageSetupItem1.Name = "PrintPageSetupItem1"
        '
        'ViewRibbonPage1
        '
        Me.ViewRibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ActiveViewRibbonPageGroup1, Me.TimeScaleRibbonPageGroup1, Me.LayoutRibbonPageGroup1, Me.RibbonPageGroup1, Me.RibbonPageGroup3, Me.RibbonPageGroup2})
        Me.ViewRibbonPage1.Name = "ViewRibbonPage1"
        Me.ViewRibbonPage1.Text = "Operações"
        '
        'ActiveViewRibbonPageGroup1
        '
        Me.ActiveViewRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWorkWeekViewItem1)
        Me.ActiveViewRibbonPageGroup1.ItemLinks.Add(Me.SwitchToWeekViewItem1)
        Me.ActiveViewRibbonPageGroup1.ItemLinks.Add(Me.SwitchToMonthViewItem1)
        Me.ActiveViewRibbonPageGroup1.Name = "ActiveViewRibbonPageGroup1"
        '
        'TimeScaleRibbonPageGroup1
        '
        Me.TimeScaleRibbonPageGroup1.ItemLinks.Add(Me.SwitchToDayViewItem1)
        Me.TimeScaleRibbonPageGroup1.ItemLinks.Add(Me.SwitchTimeScalesItem1)
        Me.TimeScaleRibbonPageGroup1.ItemLinks.Add(Me.ChangeScaleWidthItem1)
        Me.TimeScaleRibbonPageGroup1.ItemLinks.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.TimeScaleRibbonPageGroup1.Name = "TimeScaleRibbonPageGroup1"
        Me.TimeScaleRibbonPageGroup1.Visible = False
        '
        'LayoutRibbonPageGroup1
        '
        Me.LayoutRibbonPageGroup1.ItemLinks.Add(Me.SwitchCompressWeekendItem1)
        Me.LayoutRibbonPageGroup1.ItemLinks.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.LayoutRibbonPageGroup1.ItemLinks.Add(Me.SwitchCellsAutoHeightItem1)
        Me.LayoutRibbonPageGroup1.ItemLinks.Add(Me.ChangeSnapToCellsUIItem1)
        Me.LayoutRibbonPageGroup1.Name = "LayoutRibbonPageGroup1"
        Me.LayoutRibbonPageGroup1.Visible = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimirPedidosData)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnImprimirCalendario)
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
        'rsBarCalendarioEntrega
        '
        Me.rsBarCalendarioEntrega.ItemLinks.Add(Me.bsItemGw)
        Me.rsBarCalendarioEntrega.ItemLinks.Add(Me.lblEmpresa)
        Me.rsBarCalendarioEntrega.Location = New System.Drawing.Point(0, 637)
        Me.rsBarCalendarioEntrega.Name = "rsBarCalendarioEntrega"
        Me.rsBarCalendarioEntrega.Ribbon = Me.rbControlCalendarioEntrega
        Me.rsBarCalendarioEntrega.Size = New System.Drawing.Size(1008, 25)
        '
        'layoutControlForm
        '
        Me.layoutControlForm.AllowCustomizationMenu = False
        Me.layoutControlForm.Controls.Add(Me.grpControlDadosEntrega)
        Me.layoutControlForm.Controls.Add(Me.grpControlCalendario)
        Me.layoutControlForm.Controls.Add(Me.dtnCalendarioEntrega)
        Me.layoutControlForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlForm.Location = New System.Drawing.Point(0, 115)
        Me.layoutControlForm.Name = "layoutControlForm"
        Me.layoutControlForm.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 152, 250, 350)
        Me.layoutControlForm.Root = Me.layoutControlGroupCalendarioEntrega
        Me.layoutControlForm.Size = New System.Drawing.Size(1008, 522)
        Me.layoutControlForm.TabIndex = 2
        Me.layoutControlForm.Text = "LayoutControl1"
        '
        'grpControlDadosEntrega
        '
        Me.grpControlDadosEntrega.Controls.Add(Me.LayoutControl3)
        Me.grpControlDadosEntrega.Location = New System.Drawing.Point(2, 395)
        Me.grpControlDadosEntrega.Name = "grpControlDadosEntrega"
        Me.grpControlDadosEntrega.Size = New System.Drawing.Size(1004, 125)
        Me.grpControlDadosEntrega.TabIndex = 6
        Me.grpControlDadosEntrega.Text = "Dados da Entrega (F5 - Confirmar Entrega / F11 - Altera a data de Previsão)"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.txtMemoObservacao)
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosFornecedoresEntrega)
        Me.LayoutControl3.Controls.Add(Me.grdControlFornecedoresEntrega)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(663, 252, 250, 350)
        Me.LayoutControl3.Root = Me.layoutControlGroupDadosEntrega
        Me.LayoutControl3.Size = New System.Drawing.Size(1000, 102)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtMemoObservacao
        '
        Me.txtMemoObservacao.Enabled = False
        Me.txtMemoObservacao.Location = New System.Drawing.Point(514, 66)
        Me.txtMemoObservacao.MenuManager = Me.rbControlCalendarioEntrega
        Me.txtMemoObservacao.Name = "txtMemoObservacao"
        Me.txtMemoObservacao.Size = New System.Drawing.Size(474, 24)
        Me.txtMemoObservacao.StyleController = Me.LayoutControl3
        Me.txtMemoObservacao.TabIndex = 6
        Me.txtMemoObservacao.UseOptimizedRendering = True
        '
        'grdControlProdutosFornecedoresEntrega
        '
        Me.grdControlProdutosFornecedoresEntrega.Location = New System.Drawing.Point(514, 12)
        Me.grdControlProdutosFornecedoresEntrega.MainView = Me.grdViewProdutosFornecedoresEntrega
        Me.grdControlProdutosFornecedoresEntrega.MenuManager = Me.rbControlCalendarioEntrega
        Me.grdControlProdutosFornecedoresEntrega.Name = "grdControlProdutosFornecedoresEntrega"
        Me.grdControlProdutosFornecedoresEntrega.Size = New System.Drawing.Size(474, 50)
        Me.grdControlProdutosFornecedoresEntrega.TabIndex = 5
        Me.grdControlProdutosFornecedoresEntrega.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosFornecedoresEntrega})
        '
        'grdViewProdutosFornecedoresEntrega
        '
        Me.grdViewProdutosFornecedoresEntrega.GridControl = Me.grdControlProdutosFornecedoresEntrega
        Me.grdViewProdutosFornecedoresEntrega.Name = "grdViewProdutosFornecedoresEntrega"
        Me.grdViewProdutosFornecedoresEntrega.OptionsView.ShowGroupPanel = False
        '
        'grdControlFornecedoresEntrega
        '
        Me.grdControlFornecedoresEntrega.Location = New System.Drawing.Point(12, 12)
        Me.grdControlFornecedoresEntrega.MainView = Me.grdViewFornecedoresEntrega
        Me.grdControlFornecedoresEntrega.MenuManager = Me.rbControlCalendarioEntrega
        Me.grdControlFornecedoresEntrega.Name = "grdControlFornecedoresEntrega"
        Me.grdControlFornecedoresEntrega.Size = New System.Drawing.Size(498, 78)
        Me.grdControlFornecedoresEntrega.TabIndex = 4
        Me.grdControlFornecedoresEntrega.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresEntrega})
        '
        'grdViewFornecedoresEntrega
        '
        Me.grdViewFornecedoresEntrega.GridControl = Me.grdControlFornecedoresEntrega
        Me.grdViewFornecedoresEntrega.Name = "grdViewFornecedoresEntrega"
        Me.grdViewFornecedoresEntrega.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupDadosEntrega
        '
        Me.layoutControlGroupDadosEntrega.CustomizationFormText = "LayoutControlGroup2"
        Me.layoutControlGroupDadosEntrega.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupDadosEntrega.GroupBordersVisible = False
        Me.layoutControlGroupDadosEntrega.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemFornecedoresEntrega, Me.layoutControlItemProdutosFornecedoresEntrega, Me.layoutControlItemObservacao})
        Me.layoutControlGroupDadosEntrega.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupDadosEntrega.Name = "layoutControlGroupDadosEntrega"
        Me.layoutControlGroupDadosEntrega.Size = New System.Drawing.Size(1000, 102)
        Me.layoutControlGroupDadosEntrega.Text = "layoutControlGroupDadosEntrega"
        Me.layoutControlGroupDadosEntrega.TextVisible = False
        '
        'layoutControlItemFornecedoresEntrega
        '
        Me.layoutControlItemFornecedoresEntrega.Control = Me.grdControlFornecedoresEntrega
        Me.layoutControlItemFornecedoresEntrega.CustomizationFormText = "LayoutControlItem6"
        Me.layoutControlItemFornecedoresEntrega.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemFornecedoresEntrega.MinSize = New System.Drawing.Size(104, 24)
        Me.layoutControlItemFornecedoresEntrega.Name = "layoutControlItemFornecedoresEntrega"
        Me.layoutControlItemFornecedoresEntrega.Size = New System.Drawing.Size(502, 82)
        Me.layoutControlItemFornecedoresEntrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemFornecedoresEntrega.Text = "layoutControlItemFornecedoresEntrega"
        Me.layoutControlItemFornecedoresEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemFornecedoresEntrega.TextToControlDistance = 0
        Me.layoutControlItemFornecedoresEntrega.TextVisible = False
        '
        'layoutControlItemProdutosFornecedoresEntrega
        '
        Me.layoutControlItemProdutosFornecedoresEntrega.Control = Me.grdControlProdutosFornecedoresEntrega
        Me.layoutControlItemProdutosFornecedoresEntrega.CustomizationFormText = "LayoutControlItem7"
        Me.layoutControlItemProdutosFornecedoresEntrega.Location = New System.Drawing.Point(502, 0)
        Me.layoutControlItemProdutosFornecedoresEntrega.MinSize = New System.Drawing.Size(341, 24)
        Me.layoutControlItemProdutosFornecedoresEntrega.Name = "layoutControlItemProdutosFornecedoresEntrega"
        Me.layoutControlItemProdutosFornecedoresEntrega.Size = New System.Drawing.Size(478, 54)
        Me.layoutControlItemProdutosFornecedoresEntrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemProdutosFornecedoresEntrega.Text = "layoutControlItemProdutosFornecedoresEntrega"
        Me.layoutControlItemProdutosFornecedoresEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemProdutosFornecedoresEntrega.TextToControlDistance = 0
        Me.layoutControlItemProdutosFornecedoresEntrega.TextVisible = False
        '
        'layoutControlItemObservacao
        '
        Me.layoutControlItemObservacao.Control = Me.txtMemoObservacao
        Me.layoutControlItemObservacao.CustomizationFormText = "LayoutControlItem8"
        Me.layoutControlItemObservacao.Location = New System.Drawing.Point(502, 54)
        Me.layoutControlItemObservacao.MinSize = New System.Drawing.Size(14, 20)
        Me.layoutControlItemObservacao.Name = "layoutControlItemObservacao"
        Me.layoutControlItemObservacao.Size = New System.Drawing.Size(478, 28)
        Me.layoutControlItemObservacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemObservacao.Text = "layoutControlItemObservacao"
        Me.layoutControlItemObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemObservacao.TextToControlDistance = 0
        Me.layoutControlItemObservacao.TextVisible = False
        '
        'grpControlCalendario
        '
        Me.grpControlCalendario.Controls.Add(Me.LayoutControl2)
        Me.grpControlCalendario.Location = New System.Drawing.Point(177, 2)
        Me.grpControlCalendario.Name = "grpControlCalendario"
        Me.grpControlCalendario.Size = New System.Drawing.Size(829, 389)
        Me.grpControlCalendario.TabIndex = 5
        Me.grpControlCalendario.Text = "Calendário"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.schlrControlCalendarioEntrega)
        Me.LayoutControl2.Controls.Add(Me.gpControlTotalizadores)
        Me.LayoutControl2.Controls.Add(Me.grpControlOpcaoVisualizacao)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(775, 303, 250, 350)
        Me.LayoutControl2.Root = Me.layoutControlGroupCalendario
        Me.LayoutControl2.Size = New System.Drawing.Size(825, 366)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'schlrControlCalendarioEntrega
        '
        Me.schlrControlCalendarioEntrega.Location = New System.Drawing.Point(2, 41)
        Me.schlrControlCalendarioEntrega.MenuManager = Me.rbControlCalendarioEntrega
        Me.schlrControlCalendarioEntrega.Name = "schlrControlCalendarioEntrega"
        Me.schlrControlCalendarioEntrega.Size = New System.Drawing.Size(999, 273)
        Me.schlrControlCalendarioEntrega.Start = New Date(2015, 10, 9, 0, 0, 0, 0)
        Me.schlrControlCalendarioEntrega.Storage = Me.schlrStorageCalendarioEntrega
        Me.schlrControlCalendarioEntrega.TabIndex = 6
        Me.schlrControlCalendarioEntrega.Text = "SchedulerControl1"
        Me.schlrControlCalendarioEntrega.Views.DayView.TimeRulers.Add(TimeRuler10)
        Me.schlrControlCalendarioEntrega.Views.WorkWeekView.TimeRulers.Add(TimeRuler18)
        '
        'gpControlTotalizadores
        '
        Me.gpControlTotalizadores.Controls.Add(Me.txtTotalEntregaPendente)
        Me.gpControlTotalizadores.Controls.Add(Me.txtTotalEntregaAtraso)
        Me.gpControlTotalizadores.Controls.Add(Me.lblTotalEntregasPendente)
        Me.gpControlTotalizadores.Controls.Add(Me.lblTotalEntregaAtraso)
        Me.gpControlTotalizadores.Location = New System.Drawing.Point(2, 318)
        Me.gpControlTotalizadores.Name = "gpControlTotalizadores"
        Me.gpControlTotalizadores.ShowCaption = False
        Me.gpControlTotalizadores.Size = New System.Drawing.Size(999, 29)
        Me.gpControlTotalizadores.TabIndex = 5
        Me.gpControlTotalizadores.Text = "Totais de Entregas"
        '
        'txtTotalEntregaPendente
        '
        Me.txtTotalEntregaPendente.Location = New System.Drawing.Point(399, 5)
        Me.txtTotalEntregaPendente.MenuManager = Me.rbControlCalendarioEntrega
        Me.txtTotalEntregaPendente.Name = "txtTotalEntregaPendente"
        Me.txtTotalEntregaPendente.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalEntregaPendente.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalEntregaPendente.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalEntregaPendente.TabIndex = 3
        '
        'txtTotalEntregaAtraso
        '
        Me.txtTotalEntregaAtraso.Location = New System.Drawing.Point(148, 5)
        Me.txtTotalEntregaAtraso.MenuManager = Me.rbControlCalendarioEntrega
        Me.txtTotalEntregaAtraso.Name = "txtTotalEntregaAtraso"
        Me.txtTotalEntregaAtraso.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalEntregaAtraso.Properties.Appearance.Options.UseBackColor = True
        Me.txtTotalEntregaAtraso.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalEntregaAtraso.TabIndex = 2
        '
        'lblTotalEntregasPendente
        '
        Me.lblTotalEntregasPendente.Location = New System.Drawing.Point(259, 8)
        Me.lblTotalEntregasPendente.Name = "lblTotalEntregasPendente"
        Me.lblTotalEntregasPendente.Size = New System.Drawing.Size(134, 13)
        Me.lblTotalEntregasPendente.TabIndex = 1
        Me.lblTotalEntregasPendente.Text = "Total de Entregas Pendente"
        '
        'lblTotalEntregaAtraso
        '
        Me.lblTotalEntregaAtraso.Location = New System.Drawing.Point(5, 8)
        Me.lblTotalEntregaAtraso.Name = "lblTotalEntregaAtraso"
        Me.lblTotalEntregaAtraso.Size = New System.Drawing.Size(137, 13)
        Me.lblTotalEntregaAtraso.TabIndex = 0
        Me.lblTotalEntregaAtraso.Text = "Total de Entregas em Atraso"
        '
        'grpControlOpcaoVisualizacao
        '
        Me.grpControlOpcaoVisualizacao.Controls.Add(Me.btnAtualizaOpcaoVisualizacao)
        Me.grpControlOpcaoVisualizacao.Controls.Add(Me.cboOpcaoVisualizacao)
        Me.grpControlOpcaoVisualizacao.Controls.Add(Me.lblOpcaoVisualizacao)
        Me.grpControlOpcaoVisualizacao.Location = New System.Drawing.Point(2, 2)
        Me.grpControlOpcaoVisualizacao.MinimumSize = New System.Drawing.Size(821, 35)
        Me.grpControlOpcaoVisualizacao.Name = "grpControlOpcaoVisualizacao"
        Me.grpControlOpcaoVisualizacao.ShowCaption = False
        Me.grpControlOpcaoVisualizacao.Size = New System.Drawing.Size(999, 35)
        Me.grpControlOpcaoVisualizacao.TabIndex = 4
        Me.grpControlOpcaoVisualizacao.Text = "Opção de Visualização"
        '
        'btnAtualizaOpcaoVisualizacao
        '
        Me.btnAtualizaOpcaoVisualizacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAtualizaOpcaoVisualizacao.Appearance.Options.UseFont = True
        Me.btnAtualizaOpcaoVisualizacao.Image = CType(resources.GetObject("btnAtualizaOpcaoVisualizacao.Image"), System.Drawing.Image)
        Me.btnAtualizaOpcaoVisualizacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAtualizaOpcaoVisualizacao.Location = New System.Drawing.Point(428, 4)
        Me.btnAtualizaOpcaoVisualizacao.Name = "btnAtualizaOpcaoVisualizacao"
        Me.btnAtualizaOpcaoVisualizacao.Size = New System.Drawing.Size(34, 25)
        Me.btnAtualizaOpcaoVisualizacao.TabIndex = 37
        Me.btnAtualizaOpcaoVisualizacao.ToolTip = "Atualiza Informações"
        '
        'cboOpcaoVisualizacao
        '
        Me.cboOpcaoVisualizacao.Location = New System.Drawing.Point(122, 5)
        Me.cboOpcaoVisualizacao.MenuManager = Me.rbControlCalendarioEntrega
        Me.cboOpcaoVisualizacao.Name = "cboOpcaoVisualizacao"
        Me.cboOpcaoVisualizacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoVisualizacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoVisualizacao.Size = New System.Drawing.Size(300, 20)
        Me.cboOpcaoVisualizacao.TabIndex = 2
        '
        'lblOpcaoVisualizacao
        '
        Me.lblOpcaoVisualizacao.Location = New System.Drawing.Point(5, 8)
        Me.lblOpcaoVisualizacao.Name = "lblOpcaoVisualizacao"
        Me.lblOpcaoVisualizacao.Size = New System.Drawing.Size(111, 13)
        Me.lblOpcaoVisualizacao.TabIndex = 1
        Me.lblOpcaoVisualizacao.Text = "Opções de Visualização"
        '
        'layoutControlGroupCalendario
        '
        Me.layoutControlGroupCalendario.CustomizationFormText = "layoutControlGroupCalendario"
        Me.layoutControlGroupCalendario.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupCalendario.GroupBordersVisible = False
        Me.layoutControlGroupCalendario.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemOpcaoVisualizacao, Me.layoutControlItemTotalEntrega, Me.layoutControlItemCalendarioEntrega})
        Me.layoutControlGroupCalendario.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCalendario.Name = "layoutControlGroupCalendario"
        Me.layoutControlGroupCalendario.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCalendario.Size = New System.Drawing.Size(1003, 349)
        Me.layoutControlGroupCalendario.Text = "layoutControlGroupCalendario"
        Me.layoutControlGroupCalendario.TextVisible = False
        '
        'layoutControlItemOpcaoVisualizacao
        '
        Me.layoutControlItemOpcaoVisualizacao.Control = Me.grpControlOpcaoVisualizacao
        Me.layoutControlItemOpcaoVisualizacao.CustomizationFormText = "layoutControlItemOpcaoVisualizacao"
        Me.layoutControlItemOpcaoVisualizacao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemOpcaoVisualizacao.MinSize = New System.Drawing.Size(1003, 39)
        Me.layoutControlItemOpcaoVisualizacao.Name = "layoutControlItemOpcaoVisualizacao"
        Me.layoutControlItemOpcaoVisualizacao.Size = New System.Drawing.Size(1003, 39)
        Me.layoutControlItemOpcaoVisualizacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemOpcaoVisualizacao.Text = "layoutControlItemOpcaoVisualizacao"
        Me.layoutControlItemOpcaoVisualizacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemOpcaoVisualizacao.TextToControlDistance = 0
        Me.layoutControlItemOpcaoVisualizacao.TextVisible = False
        '
        'layoutControlItemTotalEntrega
        '
        Me.layoutControlItemTotalEntrega.Control = Me.gpControlTotalizadores
        Me.layoutControlItemTotalEntrega.CustomizationFormText = "layoutControlItemTotalEntrega"
        Me.layoutControlItemTotalEntrega.Location = New System.Drawing.Point(0, 316)
        Me.layoutControlItemTotalEntrega.Name = "layoutControlItemTotalEntrega"
        Me.layoutControlItemTotalEntrega.Size = New System.Drawing.Size(1003, 33)
        Me.layoutControlItemTotalEntrega.Text = "layoutControlItemTotalEntrega"
        Me.layoutControlItemTotalEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemTotalEntrega.TextToControlDistance = 0
        Me.layoutControlItemTotalEntrega.TextVisible = False
        '
        'layoutControlItemCalendarioEntrega
        '
        Me.layoutControlItemCalendarioEntrega.Control = Me.schlrControlCalendarioEntrega
        Me.layoutControlItemCalendarioEntrega.CustomizationFormText = "layoutControlItemCalendarioEntrega"
        Me.layoutControlItemCalendarioEntrega.Location = New System.Drawing.Point(0, 39)
        Me.layoutControlItemCalendarioEntrega.MinSize = New System.Drawing.Size(283, 24)
        Me.layoutControlItemCalendarioEntrega.Name = "layoutControlItemCalendarioEntrega"
        Me.layoutControlItemCalendarioEntrega.Size = New System.Drawing.Size(1003, 277)
        Me.layoutControlItemCalendarioEntrega.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemCalendarioEntrega.Text = "layoutControlItemCalendarioEntrega"
        Me.layoutControlItemCalendarioEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemCalendarioEntrega.TextToControlDistance = 0
        Me.layoutControlItemCalendarioEntrega.TextVisible = False
        '
        'dtnCalendarioEntrega
        '
        Me.dtnCalendarioEntrega.HotDate = Nothing
        Me.dtnCalendarioEntrega.Location = New System.Drawing.Point(2, 2)
        Me.dtnCalendarioEntrega.MaximumSize = New System.Drawing.Size(171, 389)
        Me.dtnCalendarioEntrega.MinimumSize = New System.Drawing.Size(171, 389)
        Me.dtnCalendarioEntrega.Name = "dtnCalendarioEntrega"
        Me.dtnCalendarioEntrega.SchedulerControl = Me.schlrControlCalendarioEntrega
        Me.dtnCalendarioEntrega.Size = New System.Drawing.Size(171, 389)
        Me.dtnCalendarioEntrega.TabIndex = 4
        '
        'layoutControlGroupCalendarioEntrega
        '
        Me.layoutControlGroupCalendarioEntrega.CustomizationFormText = "layoutControlGroupCalendarioEntrega"
        Me.layoutControlGroupCalendarioEntrega.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupCalendarioEntrega.GroupBordersVisible = False
        Me.layoutControlGroupCalendarioEntrega.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemdtnCalendarioEntrega, Me.layoutControlItemCalendario, Me.layoutControlItemDadosEntrega})
        Me.layoutControlGroupCalendarioEntrega.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCalendarioEntrega.Name = "layoutControlGroupCalendarioEntrega"
        Me.layoutControlGroupCalendarioEntrega.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCalendarioEntrega.Size = New System.Drawing.Size(1008, 522)
        Me.layoutControlGroupCalendarioEntrega.Text = "layoutControlGroupCalendarioEntrega"
        Me.layoutControlGroupCalendarioEntrega.TextVisible = False
        '
        'layoutControlItemdtnCalendarioEntrega
        '
        Me.layoutControlItemdtnCalendarioEntrega.Control = Me.dtnCalendarioEntrega
        Me.layoutControlItemdtnCalendarioEntrega.CustomizationFormText = "layoutControlItemdtnCalendarioEntrega"
        Me.layoutControlItemdtnCalendarioEntrega.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemdtnCalendarioEntrega.Name = "layoutControlItemdtnCalendarioEntrega"
        Me.layoutControlItemdtnCalendarioEntrega.Size = New System.Drawing.Size(175, 393)
        Me.layoutControlItemdtnCalendarioEntrega.Text = "layoutControlItemdtnCalendarioEntrega"
        Me.layoutControlItemdtnCalendarioEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemdtnCalendarioEntrega.TextToControlDistance = 0
        Me.layoutControlItemdtnCalendarioEntrega.TextVisible = False
        '
        'layoutControlItemCalendario
        '
        Me.layoutControlItemCalendario.Control = Me.grpControlCalendario
        Me.layoutControlItemCalendario.CustomizationFormText = "LayoutControlItem1"
        Me.layoutControlItemCalendario.Location = New System.Drawing.Point(175, 0)
        Me.layoutControlItemCalendario.MinSize = New System.Drawing.Size(245, 24)
        Me.layoutControlItemCalendario.Name = "layoutControlItemCalendario"
        Me.layoutControlItemCalendario.Size = New System.Drawing.Size(833, 393)
        Me.layoutControlItemCalendario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemCalendario.Text = "layoutControlItemCalendario"
        Me.layoutControlItemCalendario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemCalendario.TextToControlDistance = 0
        Me.layoutControlItemCalendario.TextVisible = False
        '
        'layoutControlItemDadosEntrega
        '
        Me.layoutControlItemDadosEntrega.Control = Me.grpControlDadosEntrega
        Me.layoutControlItemDadosEntrega.CustomizationFormText = "LayoutControlItem2"
        Me.layoutControlItemDadosEntrega.Location = New System.Drawing.Point(0, 393)
        Me.layoutControlItemDadosEntrega.Name = "layoutControlItemDadosEntrega"
        Me.layoutControlItemDadosEntrega.Size = New System.Drawing.Size(1008, 129)
        Me.layoutControlItemDadosEntrega.Text = "layoutControlItemDadosEntrega"
        Me.layoutControlItemDadosEntrega.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemDadosEntrega.TextToControlDistance = 0
        Me.layoutControlItemDadosEntrega.TextVisible = False
        '
        'schlrBarControllerCalendarioEntrega
        '
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToDayViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToWeekViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToMonthViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToTimelineViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchToGanttViewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchTimeScalesItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.ChangeScaleWidthItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchCompressWeekendItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SwitchCellsAutoHeightItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.ChangeSnapToCellsUIItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.OpenScheduleItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.SaveScheduleItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.PrintPreviewItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.PrintItem1)
        Me.schlrBarControllerCalendarioEntrega.BarItems.Add(Me.PrintPageSetupItem1)
        Me.schlrBarControllerCalendarioEntrega.Control = Me.schlrControlCalendarioEntrega
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 23
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_compras_entrega
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.layoutControlForm)
        Me.Controls.Add(Me.rsBarCalendarioEntrega)
        Me.Controls.Add(Me.rbControlCalendarioEntrega)
        Me.KeyPreview = True
        Me.Name = "frm_compras_entrega"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calendário de Entregas"
        CType(Me.rbControlCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlForm.ResumeLayout(False)
        CType(Me.grpControlDadosEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlDadosEntrega.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtMemoObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupDadosEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemProdutosFornecedoresEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlCalendario.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.schlrControlCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.schlrStorageCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpControlTotalizadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpControlTotalizadores.ResumeLayout(False)
        Me.gpControlTotalizadores.PerformLayout()
        CType(Me.txtTotalEntregaPendente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalEntregaAtraso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlOpcaoVisualizacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlOpcaoVisualizacao.ResumeLayout(False)
        Me.grpControlOpcaoVisualizacao.PerformLayout()
        CType(Me.cboOpcaoVisualizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemOpcaoVisualizacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemTotalEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtnCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemdtnCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemDadosEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.schlrBarControllerCalendarioEntrega, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
