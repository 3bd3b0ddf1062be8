' Stand-in for DevExpress (XtraReports library): report controls, bands, bindings, summaries, rules, styles and calculated fields.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports

    Public Enum ScriptLanguage
        CSharp
        VisualBasic
        JScript
    End Enum

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
        Pixels
    End Enum

    Public Enum BandKind
        TopMargin
        ReportHeader
        PageHeader
        GroupHeader
        Detail
        DetailReport
        GroupFooter
        ReportFooter
        PageFooter
        BottomMargin
    End Enum

    Public Enum PageBreak
        None
        BeforeBand
        AfterBand
        BeforeBandExceptFirstEntry
        AfterBandExceptLastEntry
    End Enum

    Public Enum GroupUnion
        None
        WholePage
        WithFirstDetail
    End Enum

    Public Enum GroupFooterUnion
        None
        WithLastDetail
    End Enum

    Public Enum XRColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum MultiColumnMode
        None
        UseColumnCount
        UseColumnWidth
    End Enum

    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

    Public Enum SummaryFunc
        Sum
        Avg
        Count
        Min
        Max
    End Enum

    Public Enum FieldType
        None
        [String]
        [DateTime]
        TimeSpan
        [Byte]
        Int16
        Int32
        Float
        [Double]
        [Decimal]
        [Boolean]
    End Enum

    <Flags>
    Public Enum VerticalAnchorStyles
        None = 0
        Top = 1
        Bottom = 2
        Both = 3
    End Enum

    Public Enum LineDirection
        Horizontal
        Vertical
        Slant
        BackSlant
    End Enum

    ''' <summary>Names of script procedures the designer attached to events (kept, not run).</summary>
    Public Class XRControlScripts
        Public Property OnBeforePrint As String = ""
        Public Property OnAfterPrint As String = ""
        Public Property OnDraw As String = ""
        Public Property OnTextChanged As String = ""
        Public Property OnDataSourceRowChanged As String = ""
        Public Property OnGetValue As String = ""
        Public Property OnSummaryGetResult As String = ""
        Public Property OnSummaryRowChanged As String = ""
        Public Property OnSummaryReset As String = ""
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    ''' <summary>A collection whose items learn their owner when added.</summary>
    Public Class XRCollection(Of T)
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of T)
        Private ReadOnly attach As Action(Of T)

        Friend Sub New(attach As Action(Of T))
            Me.attach = attach
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            attach?.Invoke(item)
        End Sub
    End Class

    Public Class XRControlCollection
        Inherits XRCollection(Of XRControl)
        Friend Sub New(owner As XRControl)
            MyBase.New(Sub(c) c.Parent = owner)
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As XRControl
            Get
                Return Me.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>Ties a property of a control (Text, CheckState) to a data field or a parameter.</summary>
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName : Me.DataSource = dataSource : Me.DataMember = dataMember : Me.FormatString = formatString
        End Sub
        Public Sub New(parameter As DevExpress.XtraReports.Parameters.Parameter, propertyName As String, formatString As String)
            Me.New(propertyName, parameter, "", formatString)
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of XRBinding)
        Default Public Overloads ReadOnly Property Item(propertyName As String) As XRBinding
            Get
                Return Me.FirstOrDefault(Function(b) String.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class XRSummary
        Public Sub New()
        End Sub
        Public Sub New(running As SummaryRunning, func As SummaryFunc, formatString As String)
            Me.Running = running : Me.Func = func : Me.FormatString = formatString
        End Sub
        Public Property Running As SummaryRunning
        Public Property Func As SummaryFunc
        Public Property FormatString As String = ""
        Public Property IgnoreNullValues As Boolean
    End Class

    Public Class XRFormattingRuleFormatting
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property TextAlignment As TextAlignment?
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>Applies its Formatting to a control for the rows where its Condition holds.</summary>
    Public Class FormattingRule
        Inherits Component
        Public Property Name As String = ""
        Public Property Condition As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public ReadOnly Property Formatting As New XRFormattingRuleFormatting
    End Class

    Public Class FormattingRuleSheet
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of FormattingRule)
    End Class

    Public Class XRControlStyle
        Inherits Component
        Public Property Name As String = ""
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft
        Public Property Borders As BorderSide
    End Class

    Public Class XRControlStyleSheet
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of XRControlStyle)
        Default Public Overloads ReadOnly Property Item(name As String) As XRControlStyle
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    ''' <summary>A field computed for each row from an expression over the other fields.</summary>
    Public Class CalculatedField
        Inherits Component
        Public Property Name As String = ""
        Public Property DisplayName As String = ""
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public Property Expression As String = ""
        Public Property FieldType As FieldType
        Public ReadOnly Property Scripts As New XRControlScripts
    End Class

    Public Class CalculatedFieldCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of CalculatedField)
    End Class

    ''' <summary>Base of every report element: position and size in the report's units, look, bindings and print events.</summary>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize
        Private _font As Font, _fore, _back, _borderColor As Color?, _borders As BorderSide?, _borderWidth As Single?
        Private _align As TextAlignment?, _padding As PaddingInfo?
        Private _text As String = ""
        Public Event BeforePrint As PrintEventHandler
        Public Event AfterPrint As EventHandler
        Public Event TextChanged As EventHandler

        Public Sub New()
            Controls = New XRControlCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Parent As XRControl
        Public ReadOnly Property Controls As XRControlCollection
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property FormattingRules As New List(Of FormattingRule)
        Public ReadOnly Property Scripts As New XRControlScripts
        Public ReadOnly Property StylePriority As New StylePriority
        Public Property LocationFloat As PointFloat
        Public Overridable Property SizeF As SizeF
        Public Property Dpi As Single = 100
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property KeepTogether As Boolean
        Public Property WordWrap As Boolean = True
        Public Property Multiline As Boolean
        Public Property BorderDashStyle As BorderDashStyle
        Public Property AnchorVertical As VerticalAnchorStyles
        Public Property StyleName As String = ""
        Public Property Tag As Object

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                If _text = value Then Return
                _text = If(value, "")
                RaiseEvent TextChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property LocationF As PointF
            Get
                Return New PointF(LocationFloat.X, LocationFloat.Y)
            End Get
            Set(value As PointF)
                LocationFloat = New PointFloat(value.X, value.Y)
            End Set
        End Property

        Public Property WidthF As Single
            Get
                Return SizeF.Width
            End Get
            Set(value As Single)
                SizeF = New SizeF(value, SizeF.Height)
            End Set
        End Property

        Public Overridable Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return CInt(WidthF)
            End Get
            Set(value As Integer)
                WidthF = value
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return CInt(HeightF)
            End Get
            Set(value As Integer)
                HeightF = value
            End Set
        End Property

        ''' <summary>The report this control lies in (a report is its own).</summary>
        Public ReadOnly Property Report As XtraReportBase
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is XtraReportBase
                    c = c.Parent
                End While
                Return DirectCast(c, XtraReportBase)
            End Get
        End Property

        Friend ReadOnly Property Style As XRControlStyle
            Get
                Dim r = TryCast(Report, XtraReport)
                Return If(StyleName = "" OrElse r Is Nothing, Nothing, r.StyleSheet(StyleName))
            End Get
        End Property

        Public Property Font As Font
            Get
                Return If(_font, If(Style?.Font, If(Parent?.Font, New Font("Times New Roman", 9.75F))))
            End Get
            Set(value As Font)
                _font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return If(_fore, If(Parent?.ForeColor, Color.Black))
            End Get
            Set(value As Color)
                _fore = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return If(_back, If(TypeOf Me Is Band OrElse Parent Is Nothing, Color.Transparent, Parent.BackColor))
            End Get
            Set(value As Color)
                _back = value
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return If(_borderColor, If(Parent?.BorderColor, Color.Black))
            End Get
            Set(value As Color)
                _borderColor = value
            End Set
        End Property

        Public Property Borders As BorderSide
            Get
                Return If(_borders, If(TypeOf Parent Is XRTable OrElse TypeOf Parent Is XRTableRow, Parent.Borders, BorderSide.None))
            End Get
            Set(value As BorderSide)
                _borders = value
            End Set
        End Property

        Public Property BorderWidth As Single
            Get
                Return If(_borderWidth, If(Parent?.BorderWidth, 1.0F))
            End Get
            Set(value As Single)
                _borderWidth = value
            End Set
        End Property

        Public Property TextAlignment As TextAlignment
            Get
                Return If(_align, If(Parent?.TextAlignment, TextAlignment.TopLeft))
            End Get
            Set(value As TextAlignment)
                _align = value
            End Set
        End Property

        Public Property Padding As PaddingInfo
            Get
                Return If(_padding, New PaddingInfo(0, 0, 0, 0, Dpi))
            End Get
            Set(value As PaddingInfo)
                _padding = value
            End Set
        End Property

        Protected Overridable Sub OnBeforePrint(e As PrintEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub

        Protected Overridable Sub OnAfterPrint(e As EventArgs)
            RaiseEvent AfterPrint(Me, e)
        End Sub

        Friend Function RaiseBeforePrint() As Boolean
            Dim e As New PrintEventArgs
            OnBeforePrint(e)
            Return Not e.Cancel
        End Function

        Friend Sub RaiseAfterPrint()
            OnAfterPrint(EventArgs.Empty)
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Summary As New XRSummary
        Public Property AutoWidth As Boolean
        Public Property Angle As Single
        Public Property NullValueText As String = ""
        Public Property XlsxFormatString As String = ""
    End Class

    Public Class XRTableCell
        Inherits XRLabel
        Public Property Weight As Double

        ''' <summary>A weighted cell: its share of its row's width by weight, and the row's height.</summary>
        Public Overrides Property SizeF As SizeF
            Get
                Dim row = TryCast(Parent, XRTableRow)
                If row Is Nothing OrElse Weight <= 0 Then Return MyBase.SizeF
                Return New SizeF(CSng(row.WidthF * Weight / row.Cells.Sum(Function(c) c.Weight)), row.HeightF)
            End Get
            Set(value As SizeF)
                MyBase.SizeF = value
            End Set
        End Property
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public Sub New()
            Cells = New XRCollection(Of XRTableCell)(Sub(c) c.Parent = Me)
        End Sub
        Public ReadOnly Property Cells As XRCollection(Of XRTableCell)
        Public Property Weight As Double

        ''' <summary>A weighted row: its table's width, and its share of the table's height by weight.</summary>
        Public Overrides Property SizeF As SizeF
            Get
                Dim t = TryCast(Parent, XRTable)
                If t Is Nothing OrElse Weight <= 0 Then Return MyBase.SizeF
                Return New SizeF(t.WidthF, CSng(t.HeightF * Weight / t.Rows.Sum(Function(r) r.Weight)))
            End Get
            Set(value As SizeF)
                MyBase.SizeF = value
            End Set
        End Property
    End Class

    Public Class XRTable
        Inherits XRControl
        Public Sub New()
            Rows = New XRCollection(Of XRTableRow)(Sub(r) r.Parent = Me)
        End Sub
        Public ReadOnly Property Rows As XRCollection(Of XRTableRow)

        Public Sub DeleteRow(row As XRTableRow)
            Rows.Remove(row)
        End Sub

        ''' <summary>Removes the column of a cell: the cell at its index in every row.</summary>
        Public Sub DeleteColumn(cell As XRTableCell)
            Dim row = TryCast(cell.Parent, XRTableRow)
            Dim i = If(row Is Nothing, -1, row.Cells.IndexOf(cell))
            If i < 0 Then Return
            For Each r In Rows.Where(Function(x) i < x.Cells.Count)
                r.Cells.RemoveAt(i)
            Next
        End Sub
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class XRLine
        Inherits XRControl
        Public Property LineWidth As Integer = 1
        Public Property LineStyle As DashStyle
        Public Property LineDirection As LineDirection
    End Class

    Public Class XRShape
        Inherits XRControl
        Public Property FillColor As Color = Color.Transparent
        Public Property LineWidth As Integer = 1
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property ImageUrl As String = ""
        Public Property Sizing As ImageSizeMode
    End Class

    Public Class XRPageInfo
        Inherits XRControl
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String = ""
        Public Property StartPageNumber As Integer = 1
    End Class

    Public Class XRCheckBox
        Inherits XRControl
        Public Property CheckState As CheckState
        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
            End Set
        End Property
    End Class

    Public Class XRRichText
        Inherits XRControl
        Public Property Rtf As String = ""
    End Class

    ''' <summary>Prints another report in place, once for each row of the report around it.</summary>
    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
        Public Property Id As Integer
    End Class

    Public Class XRCrossBandControl
        Inherits XRControl
        Public Property StartBand As Band
        Public Property EndBand As Band
        Public Property StartPointFloat As PointFloat
        Public Property EndPointFloat As PointFloat
    End Class

    Public Class XRCrossBandBox
        Inherits XRCrossBandControl
    End Class

    Public Class XRCrossBandLine
        Inherits XRCrossBandControl
    End Class

    Public Class XRCalendar
        Inherits XRControl
        Public Property SelectedDate As Date = Date.Today
    End Class

    Public Class MultiColumn
        Public Property Mode As MultiColumnMode
        Public Property ColumnCount As Integer = 1
        Public Property ColumnWidth As Single
        Public Property ColumnSpacing As Single
        Public Property Layout As ColumnLayout
    End Class

    ''' <summary>A horizontal strip of the report; which one is told by its kind.</summary>
    Public MustInherit Class Band
        Inherits XRControl
        Public MustOverride ReadOnly Property Kind As BandKind
        Public Property PageBreak As PageBreak
        Public Property KeepTogetherWithDetailReports As Boolean
        Public Property SnapLinePadding As PaddingInfo
        Public ReadOnly Property MultiColumn As New MultiColumn
    End Class

    Public Class DetailBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
    End Class

    Public Class TopMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.TopMargin
    End Class

    Public Class BottomMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.BottomMargin
    End Class

    Public Class PageHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageHeader
    End Class

    Public Class PageFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageFooter
    End Class

    Public Class ReportHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportHeader
    End Class

    Public Class ReportFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportFooter
    End Class

    Public Class GroupField
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName : Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String = ""
        Public Property SortOrder As XRColumnSortOrder
    End Class

    Public Class GroupHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupHeader
        Public ReadOnly Property GroupFields As New XRCollection(Of GroupField)(Nothing)
        Public Property GroupUnion As GroupUnion
    End Class

    Public Class GroupFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupFooter
        Public Property GroupUnion As GroupFooterUnion
    End Class

    Public Class BandCollection
        Inherits XRCollection(Of Band)
        Friend Sub New(owner As XRControl)
            MyBase.New(Sub(b) b.Parent = owner)
        End Sub
        ''' <summary>The report's band of that kind (Nothing when it has none).</summary>
        Default Public Overloads ReadOnly Property Item(kind As BandKind) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Kind = kind)
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(name As String) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.Parameters

    ''' <summary>A value handed to a report; ValueInfo is its initial value as text.</summary>
    Public Class Parameter
        Inherits Component
        Private _value As Object, _hasValue As Boolean
        Public Property Name As String = ""
        Public Property Description As String = ""
        Public Property Type As Type = GetType(String)
        Public Property ValueInfo As String = ""
        Public Property Visible As Boolean = True

        Public Property Value As Object
            Get
                If _hasValue Then Return _value
                Try
                    Return If(Type Is GetType(String), ValueInfo, Convert.ChangeType(ValueInfo, Type, Globalization.CultureInfo.InvariantCulture))
                Catch
                    Return If(Type.IsValueType, Activator.CreateInstance(Type), Nothing)
                End Try
            End Get
            Set(value As Object)
                _value = value : _hasValue = True
            End Set
        End Property
    End Class

    Public Class ParameterCollection
        Inherits DevExpress.XtraEditors.Controls.NotifyingCollection(Of Parameter)
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) p.Name = name)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI.PivotGrid

    ''' <summary>A field of a report's pivot grid: a data field and the area it stands in.</summary>
    Public Class XRPivotGridField
        Public Sub New(fieldName As String, area As DevExpress.XtraPivotGrid.PivotArea)
            Me.FieldName = fieldName : Me.Area = area
        End Sub
        Public Property FieldName As String
        Public Property Area As DevExpress.XtraPivotGrid.PivotArea
    End Class

End Namespace
