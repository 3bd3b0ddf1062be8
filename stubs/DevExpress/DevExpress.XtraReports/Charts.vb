' Stand-in for DevExpress (XtraReports library): DevExpress.XtraCharts; the chart keeps its series and points (or makes them from its data source) and draws them plainly.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.XtraCharts

    Public Enum ViewType
        Bar
        StackedBar
        FullStackedBar
        SideBySideFullStackedBar
        Point
        Bubble
        Line
        StepLine
        Spline
        Area
        SplineArea
        StackedArea
        Pie
        Doughnut
        Funnel
    End Enum

    Public Enum ScaleType
        Qualitative
        Numerical
        DateTime
        Auto
    End Enum

    Public Enum NumericFormat
        General
        Scientific
        FixedPoint
        Currency
        Percent
        Number
    End Enum

    Public Enum ResolveOverlappingMode
        None
        [Default]
        HideOverlapped
        JustifyAroundPoint
        JustifyAllAroundPoint
    End Enum

    Public Enum PointView
        Values
        Argument
        ArgumentAndValues
        SeriesName
        Undefined
    End Enum

    Public Class NumericOptions
        Public Property Format As NumericFormat
        Public Property Precision As Integer = 2

        Friend Function Text(v As Double) As String
            Select Case Format
                Case NumericFormat.Currency : Return v.ToString("C" & Precision)
                Case NumericFormat.Percent : Return v.ToString("P" & Precision)
                Case NumericFormat.FixedPoint, NumericFormat.Number : Return v.ToString("N" & Precision)
                Case Else : Return v.ToString()
            End Select
        End Function
    End Class

    Public Class PointOptions
        Public Property PointView As PointView
        Public Property Pattern As String = ""
        Public ReadOnly Property ValueNumericOptions As New NumericOptions
        Public ReadOnly Property ArgumentNumericOptions As New NumericOptions
    End Class

    Public Class PiePointOptions
        Inherits PointOptions
        Public ReadOnly Property PercentOptions As New NumericOptions
    End Class

    Public Class LineStyle
        Public Property Thickness As Integer = 1
    End Class

    Public Class CustomBorder
        Public Property Thickness As Integer = 1
        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.Empty
    End Class

    Public Class Shadow
        Public Property Size As Integer
        Public Property Visible As Boolean
    End Class

    Public MustInherit Class SeriesLabelBase
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property PointOptions As PointOptions = New PointOptions
        Public Property Font As Font = New Font("Tahoma", 8)
        Public Property TextColor As Color = Color.Black
        Public Property ResolveOverlappingMode As ResolveOverlappingMode
        Public Property TextPattern As String = ""
        Public ReadOnly Property Border As New CustomBorder
        Public ReadOnly Property LineStyle As New LineStyle
        Public Property Visible As Boolean = True
    End Class

    Public Class SideBySideBarSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class PointSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class PieSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public MustInherit Class SeriesViewBase
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Color As Color = Color.Empty
        Friend MustOverride ReadOnly Property Kind As ViewType
    End Class

    Public Class SideBySideBarSeriesView
        Inherits SeriesViewBase
        Public Property BarWidth As Double = 0.6
        Friend Overrides ReadOnly Property Kind As ViewType = ViewType.Bar
    End Class

    Public Class LineSeriesView
        Inherits SeriesViewBase
        Public ReadOnly Property LineStyle As New LineStyle
        Public ReadOnly Property Shadow As New Shadow
        Friend Overrides ReadOnly Property Kind As ViewType = ViewType.Line
    End Class

    Public Class PointSeriesView
        Inherits SeriesViewBase
        Friend Overrides ReadOnly Property Kind As ViewType = ViewType.Point
    End Class

    Public Class PieSeriesView
        Inherits SeriesViewBase
        Public Property RuntimeExploding As Boolean
        Friend Overrides ReadOnly Property Kind As ViewType = ViewType.Pie
    End Class

    Public Class SeriesPoint
        Public Sub New(argument As Object, ParamArray values As Object())
            Me.Argument = Convert.ToString(argument)
            Me.Values = values.Select(Function(v) If(v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v), 0.0, CDbl(v))).ToArray()
        End Sub
        Public Property Argument As String
        Public Property Values As Double()
        Public Property Color As Color = Color.Empty

        Friend ReadOnly Property Value As Double
            Get
                Return If(Values.Length > 0, Values(0), 0)
            End Get
        End Property
    End Class

    Public Class SeriesPointCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of SeriesPoint)
    End Class

    Public Class ValueDataMemberCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of String)
    End Class

    ''' <summary>What series made from a data source share: view, label and the fields of argument and value.</summary>
    Public Class SeriesBase
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _view As SeriesViewBase = New SideBySideBarSeriesView
        Public Property ArgumentDataMember As String = ""
        Public ReadOnly Property ValueDataMembers As New ValueDataMemberCollection
        Public Property ArgumentScaleType As ScaleType
        Public Property ValueScaleType As ScaleType = ScaleType.Numerical
        Public Property LabelsVisibility As DefaultBoolean = DefaultBoolean.Default
        Public Property Label As SeriesLabelBase = New SideBySideBarSeriesLabel
        Public Property LegendPointOptions As PointOptions = New PointOptions
        Public Property SynchronizePointOptions As Boolean = True
        Public Property ToolTipPointPattern As String = ""
        Public Property CrosshairLabelPattern As String = ""
        Public Property CrosshairEnabled As DefaultBoolean
        Public Property ShowInLegend As Boolean = True

        Public Property View As SeriesViewBase
            Get
                Return _view
            End Get
            Set(value As SeriesViewBase)
                _view = If(value, New SideBySideBarSeriesView)
            End Set
        End Property

        Public Property ValueDataMembersSerializable As String
            Get
                Return String.Join(";", ValueDataMembers)
            End Get
            Set(value As String)
                ValueDataMembers.Clear()
                ValueDataMembers.AddRange(If(value, "").Split({";"c}, StringSplitOptions.RemoveEmptyEntries))
            End Set
        End Property
    End Class

    Public Class Series
        Inherits SeriesBase
        Friend Generated As Boolean

        Public Sub New()
        End Sub
        Public Sub New(name As String, viewType As ViewType)
            Me.Name = name
            View = ChartControl.NewView(viewType)
        End Sub

        Public Property Name As String = ""
        Public Property Visible As Boolean = True
        Public Property LegendText As String = ""
        Public ReadOnly Property Points As New SeriesPointCollection
        Public Property DataSource As Object
    End Class

    Public Class SeriesCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of Series)
        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class SeriesNameTemplate
        Public Property BeginText As String = ""
        Public Property EndText As String = ""
    End Class

    Public Class ChartTitle
        Public Property Text As String = ""
        Public Property Font As Font = New Font("Tahoma", 12)
        Public Property TextColor As Color = Color.Black
        Public Property Visible As Boolean = True
        Public Property Alignment As StringAlignment = StringAlignment.Center
    End Class

    Public Class ChartTitleCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of ChartTitle)
    End Class

    Public Class Legend
        Public Property Visible As Boolean = True
        Public Property MaxHorizontalPercentage As Double = 100
        Public Property MaxVerticalPercentage As Double = 100
        Public Property Font As Font = New Font("Tahoma", 8)
        Public ReadOnly Property Shadow As New Shadow
    End Class

    Public Class ToolTipPosition
    End Class

    Public Class ToolTipRelativePosition
        Inherits ToolTipPosition
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    Public Class ChartToolTipOptions
        Public Property ToolTipPosition As ToolTipPosition = New ToolTipRelativePosition
    End Class

    Public Class ScrollingRange
        Public Property SideMarginsEnabled As Boolean = True
    End Class

    Public Class AxisRange
        Public Property AlwaysShowZeroLevel As Boolean = True
        Public Property SideMarginsEnabled As Boolean = True
        Public ReadOnly Property ScrollingRange As New ScrollingRange
    End Class

    Public Class Axis
        Public ReadOnly Property Range As New AxisRange
        Public Property VisibleInPanesSerializable As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public MustInherit Class Diagram
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property Rotated As Boolean
    End Class

    Public Class SimpleDiagram
        Inherits Diagram
        Public Property EqualPieSize As Boolean = True
        Public Property Dimension As Integer = 3
    End Class

    Public Class CustomDrawSeriesEventArgs
        Inherits EventArgs
        Public Sub New(series As Series, legendText As String)
            Me.Series = series : Me.LegendText = legendText
        End Sub
        Public ReadOnly Property Series As Series
        Public Property LegendText As String
    End Class

    Public Class CustomDrawSeriesPointEventArgs
        Inherits CustomDrawSeriesEventArgs
        Public Sub New(series As Series, point As SeriesPoint, labelText As String, legendText As String)
            MyBase.New(series, legendText)
            SeriesPoint = point : Me.LabelText = labelText
        End Sub
        Public ReadOnly Property SeriesPoint As SeriesPoint
        Public Property LabelText As String
    End Class

    Public Delegate Sub CustomDrawSeriesPointEventHandler(sender As Object, e As CustomDrawSeriesPointEventArgs)
    Public Delegate Sub CustomDrawSeriesEventHandler(sender As Object, e As CustomDrawSeriesEventArgs)

    ''' <summary>A chart: bars, lines, points or pies of its series, with titles and a legend.</summary>
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable
        Private Shared ReadOnly palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Chocolate, Color.Teal, Color.HotPink, Color.OliveDrab, Color.SlateGray}
        Private ReadOnly _series As New SeriesCollection
        Private bound As String = ""
        Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler
        Public Event CustomDrawSeries As CustomDrawSeriesEventHandler

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Property DataSource As Object
        Public Property SeriesDataMember As String = ""
        Public ReadOnly Property SeriesTemplate As New SeriesBase
        Public ReadOnly Property SeriesNameTemplate As New SeriesNameTemplate
        Public ReadOnly Property Titles As New ChartTitleCollection
        Public ReadOnly Property Legend As New Legend
        Public Property Diagram As Diagram = New XYDiagram
        Public ReadOnly Property OptionsPrint As New Printing.ChartOptionsPrint
        Public Property ToolTipEnabled As DefaultBoolean
        Public Property ToolTipController As ToolTipController
        Public ReadOnly Property ToolTipOptions As New ChartToolTipOptions
        Public Property CrosshairEnabled As DefaultBoolean
        Public Property AppearanceName As String = ""
        Public Property PaletteName As String = ""
        Public Property BorderOptions As New CustomBorder

        ''' <summary>The series; those made from the data source are remade when the binding changes.</summary>
        Public ReadOnly Property Series As SeriesCollection
            Get
                Rebind()
                Return _series
            End Get
        End Property

        Public Property SeriesSerializable As Series()
            Get
                Return Series.Where(Function(s) Not s.Generated).ToArray()
            End Get
            Set(value As Series())
                _series.Clear()
                _series.AddRange(value)
            End Set
        End Property

        Friend Shared Function NewView(t As ViewType) As SeriesViewBase
            Select Case t
                Case ViewType.Line, ViewType.StepLine, ViewType.Spline, ViewType.Area, ViewType.SplineArea, ViewType.StackedArea : Return New LineSeriesView
                Case ViewType.Pie, ViewType.Doughnut, ViewType.Funnel : Return New PieSeriesView
                Case ViewType.Point, ViewType.Bubble : Return New PointSeriesView
                Case Else : Return New SideBySideBarSeriesView
            End Select
        End Function

        Private Sub Rebind()
            Dim t = DevExpress.XtraReports.UI.ReportRenderer.DataOf(DataSource, "")
            Dim key = If(t Is Nothing, "", $"{t.GetHashCode()}|{t.Rows.Count}|{SeriesDataMember}|{SeriesTemplate.ArgumentDataMember}|{SeriesTemplate.ValueDataMembersSerializable}")
            If key = bound Then Return
            bound = key
            For Each s In _series.Where(Function(x) x.Generated).ToList()
                _series.Remove(s)
            Next
            If t Is Nothing Then Return
            Dim arg = SeriesTemplate.ArgumentDataMember, val = SeriesTemplate.ValueDataMembers.FirstOrDefault()
            If SeriesDataMember <> "" AndAlso t.Columns.Contains(SeriesDataMember) AndAlso t.Columns.Contains(arg) AndAlso val IsNot Nothing AndAlso t.Columns.Contains(val) Then
                For Each g In t.Rows.Cast(Of DataRow).GroupBy(Function(r) Convert.ToString(r(SeriesDataMember)))
                    Dim s As New Series With {.Generated = True, .Name = SeriesNameTemplate.BeginText & g.Key & SeriesNameTemplate.EndText, .View = SeriesTemplate.View, .Label = SeriesTemplate.Label, .LabelsVisibility = SeriesTemplate.LabelsVisibility}
                    For Each r In g
                        s.Points.Add(New SeriesPoint(r(arg), r(val)))
                    Next
                    _series.Add(s)
                Next
            End If
            For Each s In _series.Where(Function(x) Not x.Generated AndAlso x.ArgumentDataMember <> "" AndAlso x.ValueDataMembers.Count > 0)
                If Not t.Columns.Contains(s.ArgumentDataMember) OrElse Not t.Columns.Contains(s.ValueDataMembers(0)) Then Continue For
                s.Points.Clear()
                For Each r As DataRow In t.Rows
                    s.Points.Add(New SeriesPoint(r(s.ArgumentDataMember), r(s.ValueDataMembers(0))))
                Next
            Next
        End Sub

        Public Sub RefreshData()
            bound = "" : Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>Draws titles, then the pies or the bars/lines/points on axes, then the legend.</summary>
        Friend Sub Draw(g As Graphics, bounds As Rectangle)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim area As RectangleF = bounds
            For Each t In Titles.Where(Function(x) x.Visible AndAlso x.Text <> "")
                Dim h = t.Font.GetHeight(g) + 4
                Using b As New SolidBrush(t.TextColor), f As New StringFormat With {.Alignment = t.Alignment}
                    g.DrawString(t.Text, t.Font, b, New RectangleF(area.X, area.Y, area.Width, h), f)
                End Using
                area = New RectangleF(area.X, area.Y + h, area.Width, area.Height - h)
            Next
            Dim visible = Series.Where(Function(s) s.Visible).ToList()
            Dim keys As New List(Of Tuple(Of String, Color))
            Dim pies = visible.Where(Function(s) TypeOf s.View Is PieSeriesView).ToList()
            Dim legendW = If(Legend.Visible, CSng(Math.Min(area.Width * Legend.MaxHorizontalPercentage / 100, 150)), 0)
            Dim plot As New RectangleF(area.X + 4, area.Y + 4, area.Width - legendW - 8, area.Height - 8)
            If pies.Count > 0 Then
                Dim w = plot.Width / pies.Count
                For i = 0 To pies.Count - 1
                    DrawPie(g, pies(i), New RectangleF(plot.X + i * w, plot.Y, w, plot.Height), keys)
                Next
            ElseIf visible.Count > 0 Then
                DrawXY(g, visible, plot, keys)
            End If
            If Legend.Visible AndAlso keys.Count > 0 Then
                Dim y = area.Y + 4
                For Each item In keys
                    Using b As New SolidBrush(item.Item2)
                        g.FillRectangle(b, area.Right - legendW, y + 2, 10, 10)
                    End Using
                    g.DrawString(item.Item1, Legend.Font, Brushes.Black, area.Right - legendW + 14, y)
                    y += Legend.Font.GetHeight(g) + 2
                Next
            End If
        End Sub

        Private Function Color_(s As Series, i As Integer) As Color
            Return If(s.View.Color.IsEmpty, palette(i Mod palette.Length), s.View.Color)
        End Function

        Private Function LabelOf(s As Series, p As SeriesPoint, legendText As String, ByRef legend As String) As String
            Dim e As New CustomDrawSeriesPointEventArgs(s, p, s.Label.PointOptions.ValueNumericOptions.Text(p.Value), legendText)
            RaiseEvent CustomDrawSeriesPoint(Me, e)
            legend = e.LegendText
            Return e.LabelText
        End Function

        Private Function ShowLabels(s As Series) As Boolean
            Return s.LabelsVisibility = DefaultBoolean.True OrElse (s.LabelsVisibility = DefaultBoolean.Default AndAlso TypeOf s.View Is PieSeriesView)
        End Function

        Private Sub DrawPie(g As Graphics, s As Series, r As RectangleF, legend As List(Of Tuple(Of String, Color)))
            Dim total = s.Points.Sum(Function(p) Math.Abs(p.Value))
            Dim d = Math.Min(r.Width, r.Height) - 30
            If d <= 0 Then Return
            Dim pie As New RectangleF(r.X + (r.Width - d) / 2, r.Y + (r.Height - d) / 2, d, d)
            Dim angle = -90.0F
            For i = 0 To s.Points.Count - 1
                Dim p = s.Points(i), sweep = If(total > 0, CSng(Math.Abs(p.Value) / total * 360), 0)
                Dim c = If(p.Color.IsEmpty, palette(i Mod palette.Length), p.Color), lt = p.Argument
                Dim label = LabelOf(s, p, lt, lt)
                Using b As New SolidBrush(c)
                    g.FillPie(b, pie.X, pie.Y, pie.Width, pie.Height, angle, sweep)
                End Using
                If ShowLabels(s) AndAlso sweep > 0 Then
                    Dim mid = (angle + sweep / 2) * Math.PI / 180
                    g.DrawString(label, s.Label.Font, Brushes.Black, CSng(pie.X + d / 2 + Math.Cos(mid) * d / 2.6), CSng(pie.Y + d / 2 + Math.Sin(mid) * d / 2.6))
                End If
                legend.Add(Tuple.Create(lt, c))
                angle += sweep
            Next
        End Sub

        Private Sub DrawXY(g As Graphics, series As List(Of Series), plot As RectangleF, legend As List(Of Tuple(Of String, Color)))
            Dim args = series.SelectMany(Function(s) s.Points.Select(Function(p) p.Argument)).Distinct().ToList()
            Dim values = series.SelectMany(Function(s) s.Points.Select(Function(p) p.Value)).Concat({0.0}).ToList()
            Dim max = values.Max(), min = values.Min()
            If max = min Then max = min + 1
            Dim axisY = plot.Bottom - 16
            Dim y = Function(v As Double) CSng(plot.Top + (max - v) / (max - min) * (axisY - plot.Top))
            g.DrawLine(Pens.Gray, plot.Left + 30, plot.Top, plot.Left + 30, axisY)
            g.DrawLine(Pens.Gray, plot.Left + 30, y(0), plot.Right, y(0))
            Using f As New Font("Tahoma", 7)
                g.DrawString(max.ToString("G6"), f, Brushes.Gray, plot.Left, plot.Top)
                g.DrawString(min.ToString("G6"), f, Brushes.Gray, plot.Left, axisY - 10)
                Dim cw = (plot.Width - 30) / Math.Max(1, args.Count)
                For i = 0 To args.Count - 1
                    g.DrawString(args(i), f, Brushes.Black, New RectangleF(plot.Left + 30 + i * cw, axisY + 2, cw, 14), New StringFormat With {.Alignment = StringAlignment.Center})
                Next
                Dim bars = series.Where(Function(s) TypeOf s.View Is SideBySideBarSeriesView).ToList()
                For si = 0 To series.Count - 1
                    Dim s = series(si), c = Color_(s, si), prev As PointF? = Nothing
                    Dim seriesLegend = s.Name
                    For Each p In s.Points
                        Dim i = args.IndexOf(p.Argument), lt = seriesLegend
                        Dim label = LabelOf(s, p, seriesLegend, lt)
                        Dim x = plot.Left + 30 + i * cw + cw / 2, py = y(p.Value)
                        If TypeOf s.View Is SideBySideBarSeriesView Then
                            Dim bw = cw * 0.7F / Math.Max(1, bars.Count), bx = plot.Left + 30 + i * cw + cw * 0.15F + bars.IndexOf(s) * bw
                            Using b As New SolidBrush(If(p.Color.IsEmpty, c, p.Color))
                                g.FillRectangle(b, bx, Math.Min(py, y(0)), bw, Math.Abs(y(0) - py))
                            End Using
                            x = bx + bw / 2
                        ElseIf TypeOf s.View Is LineSeriesView Then
                            Using pen As New Pen(c, DirectCast(s.View, LineSeriesView).LineStyle.Thickness)
                                If prev.HasValue Then g.DrawLine(pen, prev.Value, New PointF(x, py))
                            End Using
                            prev = New PointF(x, py)
                        Else
                            Using b As New SolidBrush(c)
                                g.FillEllipse(b, x - 4, py - 4, 8, 8)
                            End Using
                        End If
                        If ShowLabels(s) Then g.DrawString(label, s.Label.Font, Brushes.Black, x - g.MeasureString(label, s.Label.Font).Width / 2, py - 14)
                        seriesLegend = lt
                    Next
                    Dim e As New CustomDrawSeriesEventArgs(s, seriesLegend)
                    RaiseEvent CustomDrawSeries(Me, e)
                    If s.ShowInLegend Then legend.Add(Tuple.Create(e.LegendText, c))
                Next
            End Using
        End Sub

        ''' <summary>The chart drawn at its size, for printing and export.</summary>
        Friend Function PrintImage() As Bitmap
            Dim bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
            End Using
            Return bmp
        End Function

        Public Sub ExportToImage(path As String, format As ImageFormat)
            Using bmp = PrintImage()
                bmp.Save(path, format)
            End Using
        End Sub

        ''' <summary>Writes titles, legend and series (with their points) as XML.</summary>
        Public Sub SaveToStream(stream As Stream)
            Dim x As New XElement("Chart", New XAttribute("Legend", Legend.Visible),
                Titles.Select(Function(t) New XElement("Title", t.Text)),
                Series.Select(Function(s) New XElement("Series", New XAttribute("Name", s.Name), New XAttribute("View", s.View.Kind), New XAttribute("Labels", s.LabelsVisibility),
                    s.Points.Select(Function(p) New XElement("Point", New XAttribute("Argument", p.Argument), New XAttribute("Value", p.Value.ToString(Globalization.CultureInfo.InvariantCulture)))))))
            x.Save(stream)
            stream.Position = 0
        End Sub

        Public Sub LoadFromStream(stream As Stream)
            Dim x = XElement.Load(stream)
            Legend.Visible = CBool(x.@Legend)
            Titles.Clear() : _series.Clear()
            For Each t In x.Elements("Title")
                Titles.Add(New ChartTitle With {.Text = t.Value})
            Next
            For Each s In x.Elements("Series")
                Dim ser As New Series(s.@Name, CType([Enum].Parse(GetType(ViewType), s.@View), ViewType)) With {.LabelsVisibility = CType([Enum].Parse(GetType(DefaultBoolean), s.@Labels), DefaultBoolean)}
                For Each p In s.Elements("Point")
                    ser.Points.Add(New SeriesPoint(p.@Argument, Double.Parse(p.@Value, Globalization.CultureInfo.InvariantCulture)))
                Next
                _series.Add(ser)
            Next
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraCharts.Printing

    Public Enum PrintSizeMode
        None
        Stretch
        Zoom
    End Enum

    Public Class ChartOptionsPrint
        Public Property SizeMode As PrintSizeMode
    End Class

End Namespace
