' Stand-in for DevExpress (XtraReports library): the bar items, ribbon pages and controllers of the scheduler, the chart, the print preview and the report designer, captioned after their kind.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraPrinting.Native

    Friend Module Commands
        ''' <summary>A caption made of the kind's name: "SwitchToMonthViewItem" gives "Switch To Month View".</summary>
        Function CaptionOf(t As Type) As String
            Dim n = Regex.Replace(t.Name, "(RibbonPageCategory|RibbonPageGroup|RibbonPage|BaseBarManagerItem|BaseItem|ChartItem|UICommandItem|UIItem|Item)$", "")
            Return Regex.Replace(n, "(?<=[a-z])(?=[A-Z])", " ")
        End Function


        ''' <summary>Prints or previews a control through a printing link.</summary>
        Sub PrintControl(c As IComponent, preview As Boolean)
            Dim link As New PrintableComponentLink(New PrintingSystem) With {.Component = c}
            link.CreateDocument()
            Dim tool As New PrintTool(link.PrintingSystemBase)
            If preview Then tool.ShowPreviewDialog() Else tool.PrintDialog()
        End Sub

        Function AskFile(filter As String) As String
            Using d As New SaveFileDialog With {.Filter = filter}
                Return If(d.ShowDialog() = DialogResult.OK, d.FileName, Nothing)
            End Using
        End Function
    End Module

End Namespace

Namespace DevExpress.XtraPrinting.Native

    ''' <summary>A controller whose bar items run their command on its control when clicked.</summary>
    Public MustInherit Class BarCommandController(Of T As Control)
        Inherits Component
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            BarItems = New XRCollection(Of BarItem)(Sub(item) AddHandler item.ItemClick, Sub(s, e) If Control IsNot Nothing Then Run(item))
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub
        Public Property Control As T
        Public ReadOnly Property BarItems As XRCollection(Of BarItem)
        Protected MustOverride Sub Run(item As BarItem)
    End Class

    ''' <summary>A button captioned after its kind.</summary>
    Public Class CommandButtonItem
        Inherits BarButtonItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
        Public Property UseCommandCaption As Boolean
    End Class

    Public Class CommandSubItem
        Inherits BarSubItem
        Public Sub New()
            Caption = CaptionOf(Me.GetType())
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraScheduler.UI

    Public Class SchedulerCommandBarButtonItem
        Inherits DevExpress.XtraPrinting.Native.CommandButtonItem
    End Class

    Public Class SchedulerCommandBarCheckItem
        Inherits BarCheckItem
        Public Sub New()
            Caption = DevExpress.XtraPrinting.Native.CaptionOf(Me.GetType())
        End Sub
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean
    End Class

    Public Class SchedulerCommandBarSubItem
        Inherits DevExpress.XtraPrinting.Native.CommandSubItem
    End Class

    Public Class OpenScheduleItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SaveScheduleItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintPageSetupItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NewAppointmentItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NewRecurringAppointmentItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NavigateViewBackwardItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NavigateViewForwardItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class GotoTodayItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ViewZoomInItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ViewZoomOutItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SwitchToDayViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToWorkWeekViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToWeekViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToMonthViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToTimelineViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToGanttViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByNoneItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByDateItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByResourceItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchTimeScalesItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SwitchTimeScalesCaptionItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SwitchCompressWeekendItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchShowWorkTimeOnlyItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchCellsAutoHeightItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class ChangeSnapToCellsUIItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class EditAppointmentQueryItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class EditOccurrenceUICommandItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class EditSeriesUICommandItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class DeleteAppointmentsItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class DeleteOccurrenceItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class DeleteSeriesItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SplitAppointmentItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ChangeAppointmentStatusItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ChangeAppointmentLabelItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ToggleRecurrenceItem : Inherits SchedulerCommandBarCheckItem : End Class

    Public Class SchedulerCommandBarEditItem
        Inherits BarEditItem
        Public Sub New()
            Caption = DevExpress.XtraPrinting.Native.CaptionOf(Me.GetType())
        End Sub
        Public Property UseCommandCaption As Boolean
    End Class

    Public Class ChangeScaleWidthItem : Inherits SchedulerCommandBarEditItem : End Class
    Public Class ChangeAppointmentReminderItem : Inherits SchedulerCommandBarEditItem : End Class

    Public Class RepositoryItemDuration
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Public Property ShowEmptyItem As Boolean
        Public Property NullValuePromptShowForEmptyValue As Boolean
    End Class

    Public Class ViewRibbonPage
        Inherits RibbonPage
        Public Sub New()
            Text = DevExpress.XtraPrinting.Native.CaptionOf(Me.GetType())
        End Sub
    End Class

    Public Class ActiveViewRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class TimeScaleRibbonPageGroup : Inherits RibbonPageGroup : End Class
    Public Class LayoutRibbonPageGroup : Inherits RibbonPageGroup : End Class

    ''' <summary>A page category shown only while its scheduler is in use, so hidden here.</summary>
    Public Class CalendarToolsRibbonPageCategory
        Inherits RibbonPageCategory
        Public Sub New()
            Text = DevExpress.XtraPrinting.Native.CaptionOf(Me.GetType())
            Visible = False
        End Sub
        Public Property Control As SchedulerControl
    End Class

    ''' <summary>Runs the scheduler commands of its items on the scheduler: views, navigation, today, delete, print.</summary>
    Public Class SchedulerBarController
        Inherits DevExpress.XtraPrinting.Native.BarCommandController(Of SchedulerControl)

        Protected Overrides Sub Run(item As BarItem)
            Dim s = Control
            Dim views As New Dictionary(Of Type, SchedulerViewType) From {{GetType(SwitchToDayViewItem), SchedulerViewType.Day}, {GetType(SwitchToWorkWeekViewItem), SchedulerViewType.WorkWeek},
                {GetType(SwitchToWeekViewItem), SchedulerViewType.Week}, {GetType(SwitchToMonthViewItem), SchedulerViewType.Month}, {GetType(SwitchToTimelineViewItem), SchedulerViewType.Timeline}, {GetType(SwitchToGanttViewItem), SchedulerViewType.Gantt}}
            Dim step_ = If(s.ActiveViewType = SchedulerViewType.Month, 30, If(s.ActiveViewType = SchedulerViewType.Day, 1, 7))
            Select Case True
                Case views.ContainsKey(item.GetType()) : s.ActiveViewType = views(item.GetType())
                Case TypeOf item Is NavigateViewBackwardItem : s.Start = s.Start.AddDays(-step_)
                Case TypeOf item Is NavigateViewForwardItem : s.Start = s.Start.AddDays(step_)
                Case TypeOf item Is GotoTodayItem : s.Start = Date.Today
                Case TypeOf item Is DeleteAppointmentsItem
                    For Each a In s.SelectedAppointments.ToList()
                        s.Storage?.Appointments.Remove(a)
                    Next
                Case TypeOf item Is PrintItem : DevExpress.XtraPrinting.Native.PrintControl(s, False)
                Case TypeOf item Is PrintPreviewItem : DevExpress.XtraPrinting.Native.PrintControl(s, True)
            End Select
            s.Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraCharts.UI

    Public Class ChartCommandBarButtonItem
        Inherits DevExpress.XtraPrinting.Native.CommandButtonItem
    End Class

    Public Class ChartCommandBarSubItem
        Inherits DevExpress.XtraPrinting.Native.CommandSubItem
    End Class

    Public Class CreateBarBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreateLineBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreatePieBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreateRotatedBarBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreateAreaBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreateOtherSeriesTypesBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ChangePaletteGalleryBaseItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ChangeAppearanceGalleryBaseBarManagerItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class RunWizardChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class SaveAsTemplateChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class LoadTemplateChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class PrintPreviewChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class PrintChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class CreateExportBaseItem : Inherits ChartCommandBarSubItem : End Class
    Public Class CreateExportToImageBaseItem : Inherits ChartCommandBarSubItem : End Class
    Public Class ExportToPDFChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToHTMLChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToMHTChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToXLSChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToXLSXChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToRTFChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToBMPChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToGIFChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToJPEGChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToPNGChartItem : Inherits ChartCommandBarButtonItem : End Class
    Public Class ExportToTIFFChartItem : Inherits ChartCommandBarButtonItem : End Class

    ''' <summary>Runs the chart commands of its items: series views, print, templates and the picture and PDF exports.</summary>
    Public Class ChartBarController
        Inherits DevExpress.XtraPrinting.Native.BarCommandController(Of ChartControl)

        Protected Overrides Sub Run(item As BarItem)
            Dim c = Control
            Dim views As New Dictionary(Of Type, ViewType) From {{GetType(CreateBarBaseItem), ViewType.Bar}, {GetType(CreateRotatedBarBaseItem), ViewType.Bar},
                {GetType(CreateLineBaseItem), ViewType.Line}, {GetType(CreateAreaBaseItem), ViewType.Area}, {GetType(CreatePieBaseItem), ViewType.Pie}, {GetType(CreateOtherSeriesTypesBaseItem), ViewType.Point}}
            Dim images As New Dictionary(Of Type, ImageFormat) From {{GetType(ExportToBMPChartItem), ImageFormat.Bmp}, {GetType(ExportToGIFChartItem), ImageFormat.Gif},
                {GetType(ExportToJPEGChartItem), ImageFormat.Jpeg}, {GetType(ExportToPNGChartItem), ImageFormat.Png}, {GetType(ExportToTIFFChartItem), ImageFormat.Tiff}}
            Select Case True
                Case views.ContainsKey(item.GetType())
                    For Each s In c.Series
                        s.View = ChartControl.NewView(views(item.GetType()))
                    Next
                    c.Invalidate()
                Case images.ContainsKey(item.GetType())
                    Dim f = DevExpress.XtraPrinting.Native.AskFile("*." & images(item.GetType()).ToString().ToLower() & "|*.*")
                    If f IsNot Nothing Then c.ExportToImage(f, images(item.GetType()))
                Case TypeOf item Is ExportToPDFChartItem
                    Dim f = DevExpress.XtraPrinting.Native.AskFile("PDF|*.pdf")
                    If f Is Nothing Then Return
                    Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem) With {.Component = c}
                    link.CreateDocument()
                    link.PrintingSystemBase.ExportToPdf(f)
                Case TypeOf item Is SaveAsTemplateChartItem
                    Dim f = DevExpress.XtraPrinting.Native.AskFile("*.xml|*.xml")
                    If f IsNot Nothing Then Using fs = IO.File.Create(f) : c.SaveToStream(fs) : End Using
                Case TypeOf item Is LoadTemplateChartItem
                    Using d As New OpenFileDialog With {.Filter = "*.xml|*.xml"}
                        If d.ShowDialog() = DialogResult.OK Then Using fs = IO.File.OpenRead(d.FileName) : c.LoadFromStream(fs) : End Using
                    End Using
                Case TypeOf item Is PrintChartItem : DevExpress.XtraPrinting.Native.PrintControl(c, False)
                Case TypeOf item Is PrintPreviewChartItem : DevExpress.XtraPrinting.Native.PrintControl(c, True)
            End Select
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraPrinting.Preview

    Public Class PrintPreviewBarItem
        Inherits BarButtonItem
        Public Property Command As Integer
    End Class

    Public Class PrintPreviewStaticItem
        Inherits BarStaticItem
    End Class

    Public Class ProgressBarEditItem
        Inherits BarEditItem
    End Class

    Public Class ZoomTrackBarEditItem
        Inherits BarEditItem
    End Class

End Namespace

Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        None
        NewReport
        OpenFile
        SaveFile
        SaveFileAs
        Closing
        ShowPreviewTab
    End Enum

    Public Interface ICommandHandler
        Sub HandleCommand(command As ReportCommand, args As Object())
        Function CanHandleCommand(command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean
    End Interface

    Public Class DesignerLoadedEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub DesignerLoadedEventHandler(sender As Object, e As DesignerLoadedEventArgs)

    ''' <summary>Shows a report's pages; commands go to the handlers added, and a save nobody claims writes the layout file.</summary>
    Public Class XRDesignPanel
        Inherits Panel
        Private ReadOnly handlers As New List(Of ICommandHandler)
        Private ReadOnly view As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize}
        Public Sub New()
            AutoScroll = True
            Controls.Add(view)
        End Sub
        Public ReadOnly Property Report As XtraReport
        Public Property FileName As String = ""

        Public Sub OpenReport(report As XtraReport)
            _Report = report
            report.CreateDocument()
            If report.PrintingSystem.PageCount > 0 Then view.Image = report.PrintingSystem.PageImage(0)
        End Sub

        Public Sub AddCommandHandler(handler As ICommandHandler)
            handlers.Insert(0, handler)
        End Sub

        Public Sub ExecCommand(command As ReportCommand)
            For Each h In handlers
                Dim useNext = True
                If h.CanHandleCommand(command, useNext) Then h.HandleCommand(command, Nothing)
                If Not useNext Then Return
            Next
            If command = ReportCommand.SaveFile AndAlso FileName <> "" Then Report?.SaveLayout(FileName)
        End Sub
    End Class

    ''' <summary>Opens reports in design windows and tells when each panel is loaded.</summary>
    Public Class XRDesignMdiController
        Inherits Component
        Public Event DesignPanelLoaded As DesignerLoadedEventHandler

        Public Sub OpenReport(report As XtraReport)
            Dim f As New Form With {.Text = report.DisplayName, .Size = New Size(900, 700)}
            Dim panel As New XRDesignPanel With {.Dock = DockStyle.Fill}
            f.Controls.Add(panel)
            panel.OpenReport(report)
            RaiseEvent DesignPanelLoaded(panel, New DesignerLoadedEventArgs)
            AddHandler f.FormClosing, Sub(s, e) panel.ExecCommand(ReportCommand.Closing)
            f.Show()
        End Sub
    End Class

    Public Class XRDesignRibbonController
        Inherits Component
        Public Property RibbonControl As RibbonControl
        Public Property XRDesignPanel As XRDesignPanel
    End Class

    Public Class XRDesignDockManager
        Inherits Component
        Public Property XRDesignPanel As XRDesignPanel
    End Class

    Public Class XRDesignBarButtonGroup
        Inherits BarButtonGroup
    End Class

    Public Class CommandBarItem
        Inherits BarButtonItem
        Public Property Command As ReportCommand
    End Class

    Public Class ScriptsCommandBarItem
        Inherits CommandBarItem
    End Class

    Public Class BarDockPanelsListItem
        Inherits BarSubItem
    End Class

End Namespace
