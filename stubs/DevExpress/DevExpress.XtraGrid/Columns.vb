' Stand-in for DevExpress (XtraGrid library): grid columns, their options, sort infos and summary items.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns

    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    Public Enum FilterPopupMode
        [Default]
        List
        CheckedList
    End Enum

    Public Enum AutoFilterCondition
        [Default]
        [Like]
        Equals
        Contains
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMultiSelectInCheckedFilterPopup As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
        Public Property FilterPopupMode As FilterPopupMode
    End Class

    ''' <summary>A column of a view: which field it shows, how, where, and how the view orders by it.</summary>
    Public Class GridColumn
        Private Shared _stamp As Integer
        Private _visibleIndex As Integer = -1, _order As Integer
        Private _width As Integer = 75
        Private _caption As String = ""
        Private _fieldName As String = ""
        Private _edit As RepositoryItem
        Private _sortOrder As ColumnSortOrder
        Private _groupIndex As Integer = -1
        Private _unbound As UnboundColumnType
        Private _view As ColumnView

        Public Sub New()
            Summary = New GridColumnSummaryItemCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property SortIndex As Integer = -1
        Public Property Fixed As FixedStyle
        Public Property FilterMode As ColumnFilterMode
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As GridColumnSummaryItemCollection

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                If Summary.Count = 0 Then Summary.Add(New GridColumnSummaryItem)
                Return TryCast(Summary(0), GridColumnSummaryItem)
            End Get
        End Property

        Public Property View As ColumnView
            Get
                Return _view
            End Get
            Friend Set(value As ColumnView)
                _view = value
                Summary.Rebind()
            End Set
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(value As String)
                _fieldName = If(value, "") : Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property

        Friend Function GetCaption() As String
            Return If(_caption <> "", _caption, _fieldName)
        End Function

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Changed()
            End Set
        End Property

        Friend Sub SetWidth(value As Integer)
            _width = value
        End Sub

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : Changed()
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType
            Get
                Return _unbound
            End Get
            Set(value As UnboundColumnType)
                _unbound = value : Changed()
            End Set
        End Property

        ''' <summary>True when the view shows it.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    Dim last = If(View Is Nothing, -1, View.Columns.Where(Function(c) c.Visible).Select(Function(c) c._visibleIndex).DefaultIfEmpty(-1).Max())
                    SetVisibleIndex(last + 1)
                Else
                    SetVisibleIndex(-1)
                End If
            End Set
        End Property

        ''' <summary>Its place among the shown columns; a column set to a taken place goes before the one there.</summary>
        Public Property VisibleIndex As Integer
            Get
                If _visibleIndex < 0 OrElse View Is Nothing Then Return _visibleIndex
                Return View.VisibleColumns.IndexOf(Me)
            End Get
            Set(value As Integer)
                SetVisibleIndex(value)
            End Set
        End Property

        Private Sub SetVisibleIndex(value As Integer)
            _visibleIndex = Math.Max(value, -1)
            _stamp += 1 : _order = _stamp
            Changed()
        End Sub

        Friend ReadOnly Property VisibleOrder As Integer
            Get
                Return _order
            End Get
        End Property

        Friend ReadOnly Property RawVisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                SetSortOrder(value)
                If value <> ColumnSortOrder.None AndAlso SortIndex < 0 AndAlso View IsNot Nothing Then
                    SortIndex = View.Columns.Max(Function(c) c.SortIndex) + 1
                End If
                Changed()
            End Set
        End Property

        Friend Sub SetSortOrder(value As ColumnSortOrder)
            _sortOrder = value
            If value = ColumnSortOrder.None Then SortIndex = -1
        End Sub

        ''' <summary>Its level among the grouped columns, or -1.</summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(value As Integer)
                SetGroupIndex(value) : Changed()
            End Set
        End Property

        Friend Sub SetGroupIndex(value As Integer)
            _groupIndex = Math.Max(value, -1)
        End Sub

        Public Sub BestFit()
            Dim g = If(View Is Nothing, Nothing, View.Grid)
            If g Is Nothing OrElse Not g.Columns.Contains(Name) Then Return
            Dim dc = g.Columns(Name)
            If g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill Then
                ' Columns that fill the grid share its width as the widths of their texts.
                _width = g.Rows.Cast(Of DataGridViewRow).Select(Function(r) TextRenderer.MeasureText(CStr(r.Cells(dc.Index).FormattedValue), r.Cells(dc.Index).InheritedStyle.Font).Width).
                    Concat({TextRenderer.MeasureText(dc.HeaderText, dc.HeaderCell.InheritedStyle.Font).Width}).Max() + 8
                dc.FillWeight = _width
                Return
            End If
            g.AutoResizeColumn(dc.Index, DataGridViewAutoSizeColumnMode.AllCells)
            ' AllCells reads group rows in the cells' font, not in bold as they are drawn, and not the total at the foot.
            Dim textos = g.Rows.Cast(Of DataGridViewRow).Where(Function(r) View.IsGroupRow(View.GetVisibleRowHandle(r.Index))).Select(Function(r) TextRenderer.MeasureText(CStr(r.Cells(dc.Index).FormattedValue), New Font(r.Cells(dc.Index).InheritedStyle.Font, FontStyle.Bold)).Width)
            If View.FooterShown AndAlso Summary.Count > 0 Then textos = textos.Concat({TextRenderer.MeasureText(Summary(0).GetDisplayText(Summary(0).SummaryValue), g.Font).Width})
            dc.Width = Math.Max(dc.Width, textos.DefaultIfEmpty().Max() + 2)
            _width = dc.Width
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function

        ''' <summary>Adds a column for a field (not shown until made visible).</summary>
        Public Function AddField(fieldName As String) As GridColumn
            ' A layout view's columns are layout view columns, each with its card field.
            Dim c = If(TypeOf _view Is Views.Layout.LayoutView, New LayoutViewColumn With {.LayoutViewField = New Views.Layout.LayoutViewField}, New GridColumn)
            c.FieldName = fieldName : c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function

        Public Function AddVisible(fieldName As String) As GridColumn
            Dim c = AddField(fieldName)
            c.Visible = True
            Return c
        End Function

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.LayoutChanged()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    ''' <summary>The view's sort: setting it sorts (and groups by the first groupCount) columns.</summary>
    Public Class GridColumnSortInfoCollection
        Inherits ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly _view As ColumnView

        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            item.Column.SetSortOrder(item.SortOrder)
            item.Column.SortIndex = Count - 1
            If index < _view.SortGroupCount Then item.Column.SetGroupIndex(index)
            _view.LayoutChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid

    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    ''' <summary>A summary over the view's rows: SummaryValue is computed when read.</summary>
    Public Class GridSummaryItem
        Friend Column As Columns.GridColumn
        Friend Owner As ColumnView
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object

        Public Sub SetSummary(summaryType As SummaryItemType, displayFormat As String)
            Me.SummaryType = summaryType : Me.DisplayFormat = displayFormat
            If Owner IsNot Nothing Then Owner.UpdateSummary()
        End Sub

        Public ReadOnly Property SummaryValue As Object
            Get
                If Owner Is Nothing Then Return Nothing
                Return Owner.CalcSummary(Me, Column)
            End Get
        End Property

        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse SummaryType = SummaryItemType.None Then Return ""
            If DisplayFormat.Contains("{") Then Return String.Format(DisplayFormat, value)
            If DisplayFormat <> "" AndAlso TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(DisplayFormat, Nothing)
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
        Public Property ShowInGroupColumnFooter As Columns.GridColumn
    End Class

    ''' <summary>Summaries of a column (shown in the footer under it) or of a view's groups.</summary>
    Public Class GridSummaryItemCollection
        Inherits ObjectModel.Collection(Of GridSummaryItem)
        Private ReadOnly _column As Columns.GridColumn
        Private ReadOnly _view As ColumnView

        Friend Sub New(column As Columns.GridColumn, view As ColumnView)
            _column = column : _view = view
        End Sub

        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridSummaryItem)
            MyBase.InsertItem(index, item)
            item.Column = _column
            item.Owner = If(_column Is Nothing, _view, _column.View)
            If item.Owner IsNot Nothing Then item.Owner.UpdateSummary()
        End Sub

        ''' <summary>Binds the items to the column's view (a column can get its view after its summaries).</summary>
        Friend Sub Rebind()
            For Each i In Me
                i.Owner = If(_column Is Nothing, _view, _column.View)
            Next
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits GridSummaryItemCollection
        Friend Sub New(column As Columns.GridColumn)
            MyBase.New(column, Nothing)
        End Sub
        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, displayFormat As String) As GridColumnSummaryItem
            Dim i As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            Add(i)
            Return i
        End Function
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits GridSummaryItemCollection
        Friend Sub New(view As ColumnView)
            MyBase.New(Nothing, view)
        End Sub
        Public Overloads Function Add(summaryType As SummaryItemType, fieldName As String, showInGroupColumnFooter As Columns.GridColumn, displayFormat As String) As GridGroupSummaryItem
            Dim i As New GridGroupSummaryItem(summaryType, fieldName, showInGroupColumnFooter, displayFormat)
            Add(i)
            Return i
        End Function
    End Class

End Namespace
