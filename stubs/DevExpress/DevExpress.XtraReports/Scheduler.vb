' Stand-in for DevExpress (XtraReports library): DevExpress.XtraScheduler; a scheduler keeping its storage's appointments, drawing them by day and raising the events the code handles.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerViewType
        Day
        Week
        Month
        Timeline
        WorkWeek
        FullWeek
        Gantt
        Agenda
    End Enum

    Public Enum AppointmentType
        Normal
        Pattern
        Occurrence
        ChangedOccurrence
        DeletedOccurrence
    End Enum

    Public Enum NavigationButtonVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum ResourceNavigatorVisibility
        Auto
        Always
        Never
    End Enum

    Public Enum SchedulerGroupType
        None
        [Date]
        Resource
    End Enum

    Public Enum UsedAppointmentType
        None
        Recurring
        NonRecurring
        All
        [Custom]
    End Enum

    Public Class Appointment
        Public Sub New(type As AppointmentType, start As Date, [end] As Date, subject As String)
            Me.Type = type : Me.Start = start : Me.End = [end] : Me.Subject = subject
        End Sub
        Public ReadOnly Property Type As AppointmentType
        Public Property Start As Date
        Public Property [End] As Date
        Public Property Subject As String = ""
        Public Property Description As String = ""
        Public Property Location As String = ""
        Public Property AllDay As Boolean
        Public Property ResourceId As Object
        Public Property LabelId As Integer
        Public Property StatusId As Integer
    End Class

    Public Class Resource
        Public Sub New(id As Object)
            Me.Id = id
        End Sub
        Public ReadOnly Property Id As Object
        Public Property Caption As String = ""
    End Class

    Public Class AppointmentCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of Appointment)
    End Class

    ''' <summary>Holds the appointments and resources that schedulers show.</summary>
    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property Appointments As New AppointmentCollection
        Public ReadOnly Property Resources As New Collection(Of Resource)

        Public Function CreateAppointment(type As AppointmentType, start As Date, [end] As Date, subject As String) As Appointment
            Return New Appointment(type, start, [end], subject)
        End Function

        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return New Appointment(type, Date.Today, Date.Today, "")
        End Function

        Public Function CreateResource(id As Object) As Resource
            Return New Resource(id)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TimeInterval
        Public Property Start As Date = Date.MinValue
        Public Property [End] As Date = Date.MaxValue
    End Class

    Public Class TimeOfDayInterval
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan = TimeSpan.FromHours(24)
    End Class

    Public Class TimeRuler
        Public Property Caption As String = ""
    End Class

    Public Class SchedulerViewBase
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public Property ShowWorkTimeOnly As Boolean
        Public ReadOnly Property WorkTime As New TimeOfDayInterval With {.Start = TimeSpan.FromHours(8), .End = TimeSpan.FromHours(17)}
        Public Property CompressWeekend As Boolean = True
        Public Property Enabled As Boolean = True
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New SchedulerViewBase
        Public ReadOnly Property WorkWeekView As New SchedulerViewBase
        Public ReadOnly Property WeekView As New SchedulerViewBase
        Public ReadOnly Property MonthView As New SchedulerViewBase
        Public ReadOnly Property TimelineView As New SchedulerViewBase
        Public ReadOnly Property GanttView As New SchedulerViewBase
    End Class

    Public Class NavigationButtonOptions
        Public Property Visibility As NavigationButtonVisibility
    End Class

    Public Class SchedulerOptionsView
        Public ReadOnly Property NavigationButtons As New NavigationButtonOptions
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDrag As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDragBetweenResources As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentResize As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentMultiSelect As Boolean = True
    End Class

    Public Class SchedulerOptionsRangeControl
        Public Property RangeMinimum As Date
        Public Property RangeMaximum As Date
    End Class

    Public Class ResourceNavigator
        Public Property Visibility As ResourceNavigatorVisibility
    End Class

    Public Class SchedulerAppearance
        Public ReadOnly Property HeaderCaptionLine As New AppearanceObject
        Public ReadOnly Property Appointment As New AppearanceObject
    End Class

    Public Class AppointmentViewInfo
        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class AppointmentViewInfoCustomizingEventArgs
        Inherits EventArgs
        Public Sub New(viewInfo As AppointmentViewInfo)
            Me.ViewInfo = viewInfo
        End Sub
        Public ReadOnly Property ViewInfo As AppointmentViewInfo
    End Class

    Public Class SchedulerPopupMenu
        Inherits DXPopupMenu
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menu As SchedulerPopupMenu)
            Me.Menu = menu
        End Sub
        Public Property Menu As SchedulerPopupMenu
    End Class

    Public Delegate Sub AppointmentViewInfoCustomizingEventHandler(sender As Object, e As AppointmentViewInfoCustomizingEventArgs)
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    ''' <summary>Shows the storage's appointments: a month of day cells, or columns of days for the other views; a click selects the appointment under the mouse.</summary>
    Public Class SchedulerControl
        Inherits Control
        Implements ISupportInitialize
        Private _storage As SchedulerStorage
        Private ReadOnly boxes As New List(Of Tuple(Of RectangleF, Appointment))
        Public Event AppointmentViewInfoCustomizing As AppointmentViewInfoCustomizingEventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Property Start As Date = Date.Today
        Public Property ActiveViewType As SchedulerViewType = SchedulerViewType.Day
        Public Property GroupType As SchedulerGroupType
        Public ReadOnly Property LimitInterval As New TimeInterval
        Public ReadOnly Property Views As New SchedulerViewRepository
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property ResourceNavigator As New ResourceNavigator
        Public ReadOnly Property OptionsRangeControl As New SchedulerOptionsRangeControl
        Public ReadOnly Property Appearance As New SchedulerAppearance
        Public Property MenuManager As IDXMenuManager
        Public ReadOnly Property SelectedAppointments As New List(Of Appointment)

        Public ReadOnly Property DayView As SchedulerViewBase
            Get
                Return Views.DayView
            End Get
        End Property

        Public Property Storage As SchedulerStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerStorage)
                If _storage IsNot Nothing Then RemoveHandler _storage.Appointments.Changed, AddressOf StorageChanged
                _storage = value
                If value IsNot Nothing Then AddHandler value.Appointments.Changed, AddressOf StorageChanged
                Invalidate()
            End Set
        End Property

        Public Property DataStorage As SchedulerStorage
            Get
                Return Storage
            End Get
            Set(value As SchedulerStorage)
                Storage = value
            End Set
        End Property

        Private Sub StorageChanged(sender As Object, e As EventArgs)
            SelectedAppointments.RemoveAll(Function(a) Not _storage.Appointments.Contains(a))
            Invalidate()
        End Sub

        ''' <summary>The days shown: six weeks from the start of the month in the month view, else one, five or seven days.</summary>
        Private Function Days() As List(Of Date)
            Dim first = Start.Date
            Dim count = 1
            Select Case ActiveViewType
                Case SchedulerViewType.Month
                    first = New Date(first.Year, first.Month, 1)
                    first = first.AddDays(-CInt(first.DayOfWeek)) : count = 42
                Case SchedulerViewType.Week, SchedulerViewType.FullWeek, SchedulerViewType.Timeline, SchedulerViewType.Gantt, SchedulerViewType.Agenda
                    first = first.AddDays(-CInt(first.DayOfWeek)) : count = 7
                Case SchedulerViewType.WorkWeek
                    first = first.AddDays(1 - CInt(first.DayOfWeek)) : count = 5
            End Select
            Return Enumerable.Range(0, count).Select(Function(i) first.AddDays(i)).ToList()
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            boxes.Clear()
            Dim g = e.Graphics, ds = Days()
            Dim cols = Math.Min(7, ds.Count), rows = CInt(Math.Ceiling(ds.Count / cols))
            Dim cw = ClientSize.Width / CSng(cols), ch = ClientSize.Height / CSng(rows)
            Dim headFont = If(Appearance.HeaderCaptionLine.Options.UseFont, Appearance.HeaderCaptionLine.Font, Font)
            For i = 0 To ds.Count - 1
                Dim cell As New RectangleF((i Mod cols) * cw, (i \ cols) * ch, cw, ch)
                g.DrawRectangle(Pens.LightGray, cell.X, cell.Y, cell.Width, cell.Height)
                g.DrawString(If(rows > 1, ds(i).Day.ToString(), ds(i).ToString("ddd dd/MM")), headFont, If(ds(i).Month = Start.Month, Brushes.Black, Brushes.Gray), cell.X + 2, cell.Y + 1)
                If _storage Is Nothing Then Continue For
                Dim y = cell.Y + headFont.GetHeight(g) + 2
                For Each a In _storage.Appointments.Where(Function(x) x.Start.Date <= ds(i) AndAlso (x.End > ds(i) OrElse x.Start.Date = ds(i)))
                    Dim info As New AppointmentViewInfo(a)
                    info.Appearance.BackColor = Color.LightSteelBlue : info.Appearance.ForeColor = Color.Black
                    RaiseEvent AppointmentViewInfoCustomizing(Me, New AppointmentViewInfoCustomizingEventArgs(info))
                    Dim f = If(info.Appearance.Options.UseFont, info.Appearance.Font, Font)
                    Dim box As New RectangleF(cell.X + 2, y, cell.Width - 4, f.GetHeight(g) + 2)
                    Using b As New SolidBrush(info.Appearance.BackColor), t As New SolidBrush(info.Appearance.ForeColor)
                        g.FillRectangle(b, box)
                        g.DrawString(a.Subject, f, t, box)
                    End Using
                    If SelectedAppointments.Contains(a) Then g.DrawRectangle(Pens.Orange, box.X, box.Y, box.Width, box.Height)
                    boxes.Add(Tuple.Create(box, a))
                    y += box.Height + 1
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim hit = boxes.FirstOrDefault(Function(b) b.Item1.Contains(e.Location))
            SelectedAppointments.Clear()
            If hit IsNot Nothing Then SelectedAppointments.Add(hit.Item2)
            Invalidate()
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Right Then
                Dim menu As New SchedulerPopupMenu
                menu.Items.Add(New DXMenuItem("Hoje", Sub(s, a) GoToToday()))
                Dim args As New PopupMenuShowingEventArgs(menu)
                RaiseEvent PopupMenuShowing(Me, args)
                If args.Menu IsNot Nothing AndAlso args.Menu.Items.Count > 0 Then args.Menu.ShowPopup(Me, e.Location)
            End If
        End Sub

        Public Sub GoToToday()
            Start = Date.Today : Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A small month calendar tied to a scheduler.</summary>
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Private _scheduler As SchedulerControl
        Public Property HotDate As Date?
        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
            End Set
        End Property

        Protected Overrides Sub OnDateSelected(e As DateRangeEventArgs)
            MyBase.OnDateSelected(e)
            If _scheduler IsNot Nothing Then _scheduler.Start = e.Start : _scheduler.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
