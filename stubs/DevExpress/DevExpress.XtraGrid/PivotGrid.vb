' Stand-in for DevExpress (XtraPivotGrid library): PivotGridControl on a DataGridView, computing its cells from the data it is given.
Imports System.ComponentModel
Imports DevExpress.Data.PivotGrid
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotGroupInterval
        [Default]
        DateYear
        DateMonth
    End Enum

    Public Enum PivotSortOrder
        Ascending
        Descending
    End Enum

    Public Enum PivotGridValueType
        Value
        Total
        GrandTotal
    End Enum

    Public Class PivotGridOptionsView
        Public Property ShowRowTotals As Boolean = True
        Public Property ShowRowGrandTotals As Boolean = True
        Public Property ShowColumnTotals As Boolean = True
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowColumnGrandTotalHeader As Boolean = True
        Public Property ShowGrandTotalsForSingleValues As Boolean
    End Class

    Public Class PivotGridOptionsChartDataSource
        Public Property MaxAllowedSeriesCount As Integer
        Public Property SelectionOnly As Boolean = True
    End Class

    Public Class PivotGridAppearances
        Public ReadOnly Property FieldHeader As New AppearanceObject
        Public ReadOnly Property FieldValue As New AppearanceObject
        Public ReadOnly Property FieldValueGrandTotal As New AppearanceObject
        Public ReadOnly Property FilterHeaderArea As New AppearanceObject
        Public ReadOnly Property GrandTotalCell As New AppearanceObject
    End Class

    Public Class PivotGridFieldOptions
        Public Property AllowFilter As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class PivotGridFieldAppearances
        Public ReadOnly Property Value As New AppearanceObject
    End Class

    ''' <summary>A field of the data in an area: rows, columns or the summarized data.</summary>
    Public Class PivotGridField
        Private _caption As String
        Friend Owner As PivotGridControl

        Public Sub New()
        End Sub

        Public Sub New(fieldName As String, area As PivotArea)
            Me.FieldName = fieldName : Me.Area = area
        End Sub

        Public Property FieldName As String = ""
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer = -1
        Public Property Visible As Boolean = True
        Public Property GroupInterval As PivotGroupInterval
        Public Property SortOrder As PivotSortOrder
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public Property UnboundType As Data.UnboundColumnType
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property Options As New PivotGridFieldOptions
        Public ReadOnly Property Appearance As New PivotGridFieldAppearances

        Public Property Caption As String
            Get
                Return If(_caption, FieldName)
            End Get
            Set(value As String)
                _caption = value
            End Set
        End Property

        Public ReadOnly Property HeaderDisplayText As String
            Get
                Return Caption
            End Get
        End Property

        Public Sub BestFit()
            If Owner IsNot Nothing Then Owner.BestFit()
        End Sub

        ''' <summary>The value the field groups a data row by (the year or month of a date for those intervals).</summary>
        Friend Function GroupValue(raw As Object) As Object
            If TypeOf raw Is Date Then
                If GroupInterval = PivotGroupInterval.DateYear Then Return CDate(raw).Year
                If GroupInterval = PivotGroupInterval.DateMonth Then Return CDate(raw).Month
            End If
            Return raw
        End Function

        Friend Function ValueText(value As Object) As String
            If GroupInterval = PivotGroupInterval.DateMonth AndAlso TypeOf value Is Integer Then Return Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(CInt(value))
            Return Convert.ToString(value)
        End Function
    End Class

    Public Class PivotGridFieldCollection
        Inherits ObjectModel.Collection(Of PivotGridField)
        Private ReadOnly _owner As PivotGridControl

        Friend Sub New(owner As PivotGridControl)
            _owner = owner
        End Sub

        Public Sub AddRange(ParamArray fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub

        Public Function GetVisibleFieldCount(area As PivotArea) As Integer
            Return Me.Where(Function(f) f.Visible AndAlso f.Area = area).Count()
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            If item.AreaIndex < 0 Then item.AreaIndex = GetVisibleFieldCount(item.Area)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.RefreshData()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.RefreshData()
        End Sub
    End Class

    Public Class PivotGridCells
        Friend Sub New(columnCount As Integer, rowCount As Integer)
            Me.ColumnCount = columnCount : Me.RowCount = rowCount
        End Sub
        Public ReadOnly Property ColumnCount As Integer
        Public ReadOnly Property RowCount As Integer
    End Class

    ''' <summary>
    ''' Rows are the value combinations of the row fields (with totals per outer value and a grand total),
    ''' columns those of the column fields; each cell summarizes the data field over the data rows that match.
    ''' </summary>
    Public Class PivotGridControl
        Inherits DataGridView
        Implements DevExpress.XtraPrinting.IPrintable
        Implements IListSource
        Private _source As Object
        Private _list As IList
        Private _props As PropertyDescriptorCollection
        Private _rows As New List(Of Header), _cols As New List(Of Header)
        Private _cells As Object(,) = New Object(-1, -1) {}
        Private _rowFields, _colFields As List(Of PivotGridField)
        Public Event CustomSummary(sender As Object, e As PivotGridCustomSummaryEventArgs)
        Public Event CustomCellValue(sender As Object, e As PivotCellValueEventArgs)
        Public Event CustomAppearance(sender As Object, e As PivotCustomAppearanceEventArgs)
        Public Event CustomFieldSort(sender As Object, e As PivotGridCustomFieldSortEventArgs)

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Me.ReadOnly = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersVisible = False
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        Public ReadOnly Property OptionsChartDataSource As New PivotGridOptionsChartDataSource
        Public Shadows ReadOnly Property Appearance As New PivotGridAppearances

        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                RefreshData()
            End Set
        End Property

        Public ReadOnly Property Cells As PivotGridCells
            Get
                Return New PivotGridCells(_cells.GetLength(1), _cells.GetLength(0))
            End Get
        End Property

        ''' <summary>
        ''' What a chart bound to the pivot draws: a row per value cell, its column's values as the series, its row's as
        ''' the argument.
        ''' </summary>
        Private Function ChartList() As IList Implements IListSource.GetList
            Dim t As New DataTable
            t.Columns.Add("Series", GetType(String))
            t.Columns.Add("Arguments", GetType(String))
            t.Columns.Add("Values", GetType(Object))
            For r = 0 To _rows.Count - 1
                For c = 0 To _cols.Count - 1
                    If _rows(r).Type = PivotGridValueType.Value AndAlso _cols(c).Type = PivotGridValueType.Value Then
                        t.Rows.Add(String.Join(" | ", _cols(c).Values), String.Join(" | ", _rows(r).Values), _cells(r, c))
                    End If
                Next
            Next
            Return t.DefaultView
        End Function

        Private ReadOnly Property ChartListIsCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetCellValue(columnIndex As Integer, rowIndex As Integer) As Object
            Return _cells(rowIndex, columnIndex)
        End Function

        Public Sub BestFit()
            AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>Fits the columns of the row fields' values.</summary>
        Public Sub BestFitRowArea()
            For c = 0 To Math.Min(Math.Max(If(_rowFields Is Nothing, 0, _rowFields.Count), 1), ColumnCount) - 1
                AutoResizeColumn(c, DataGridViewAutoSizeColumnMode.AllCells)
            Next
        End Sub

        ''' <summary>A row or column of the pivot: the values of the first Level+1 fields, or a grand total.</summary>
        Private Class Header
            Public Values As Object(), Level As Integer, Type As PivotGridValueType
        End Class

        Private Function Value(row As Integer, f As PivotGridField) As Object
            Dim p = _props.Find(f.FieldName, True)
            Return If(p Is Nothing, Nothing, f.GroupValue(p.GetValue(_list(row))))
        End Function

        ''' <summary>Computes the headers and cells again and shows them.</summary>
        Public Sub RefreshData()
            _list = If(_source Is Nothing, Nothing, TryCast(ListBindingHelper.GetList(_source), IList))
            Columns.Clear()
            _rows.Clear() : _cols.Clear()
            _cells = New Object(-1, -1) {}
            If _list Is Nothing Then Return
            _props = ListBindingHelper.GetListItemProperties(_list)
            Dim area = Function(a As PivotArea) Fields.Where(Function(f) f.Visible AndAlso f.Area = a).OrderBy(Function(f) f.AreaIndex).ToList()
            _rowFields = area(PivotArea.RowArea) : _colFields = area(PivotArea.ColumnArea)
            Dim data = area(PivotArea.DataArea).FirstOrDefault()
            Dim all = Enumerable.Range(0, _list.Count).ToList()
            _rows = Headers(_rowFields, all, OptionsView.ShowRowTotals, OptionsView.ShowRowGrandTotals)
            _cols = Headers(_colFields, all, OptionsView.ShowColumnTotals, OptionsView.ShowColumnGrandTotals)
            ReDim _cells(_rows.Count - 1, _cols.Count - 1)
            For r = 0 To _rows.Count - 1
                For c = 0 To _cols.Count - 1
                    Dim hr = _rows(r), hc = _cols(c)
                    Dim match = all.Where(Function(i) Matches(i, _rowFields, hr) AndAlso Matches(i, _colFields, hc)).ToList()
                    Dim v = If(data Is Nothing, Nothing, Summarize(data, match, FieldOf(_rowFields, hr), FieldOf(_colFields, hc)))
                    Dim e As New PivotCellValueEventArgs(v, data, c, r, hc.Type, hr.Type, FieldOf(_colFields, hc), FieldOf(_rowFields, hr))
                    RaiseEvent CustomCellValue(Me, e)
                    _cells(r, c) = e.Value
                Next
            Next
            ShowCells(data)
        End Sub

        Private Shared Function FieldOf(fields As List(Of PivotGridField), h As Header) As PivotGridField
            Return If(h.Type = PivotGridValueType.GrandTotal OrElse fields.Count = 0, Nothing, fields(h.Level))
        End Function

        Private Function Matches(row As Integer, fields As List(Of PivotGridField), h As Header) As Boolean
            If h.Type = PivotGridValueType.GrandTotal Then Return True
            For k = 0 To h.Level
                If Not Object.Equals(Value(row, fields(k)), h.Values(k)) Then Return False
            Next
            Return True
        End Function

        ''' <summary>The value combinations of the fields, each outer value followed by its total, then the grand total.</summary>
        Private Function Headers(fields As List(Of PivotGridField), rows As List(Of Integer), totals As Boolean, grand As Boolean) As List(Of Header)
            Dim result As New List(Of Header)
            If fields.Count = 0 Then
                result.Add(New Header With {.Values = {}, .Level = -1, .Type = PivotGridValueType.GrandTotal})
                Return result
            End If
            AddHeaders(result, fields, rows, 0, New Object() {}, totals)
            If grand Then result.Add(New Header With {.Values = {}, .Level = -1, .Type = PivotGridValueType.GrandTotal})
            Return result
        End Function

        Private Sub AddHeaders(result As List(Of Header), fields As List(Of PivotGridField), rows As List(Of Integer), level As Integer, prefix As Object(), totals As Boolean)
            Dim f = fields(level)
            Dim groups = rows.GroupBy(Function(i) Value(i, f)).ToList()
            groups.Sort(Function(a, b) CompareValues(f, a, b))
            For Each g In groups
                Dim values = prefix.Concat({g.Key}).ToArray()
                If level = fields.Count - 1 Then
                    result.Add(New Header With {.Values = values, .Level = level, .Type = PivotGridValueType.Value})
                Else
                    AddHeaders(result, fields, g.ToList(), level + 1, values, totals)
                    If totals Then result.Add(New Header With {.Values = values, .Level = level, .Type = PivotGridValueType.Total})
                End If
            Next
        End Sub

        Private Function CompareValues(f As PivotGridField, a As IGrouping(Of Object, Integer), b As IGrouping(Of Object, Integer)) As Integer
            Dim e As New PivotGridCustomFieldSortEventArgs(Me, f, a.Key, b.Key, a.First(), b.First())
            RaiseEvent CustomFieldSort(Me, e)
            Dim r = If(e.Handled, e.Result, Comparer.Default.Compare(If(IsDBNull(a.Key), Nothing, a.Key), If(IsDBNull(b.Key), Nothing, b.Key)))
            Return If(f.SortOrder = PivotSortOrder.Descending, -r, r)
        End Function

        Friend Function SourceValue(row As Integer, fieldName As String) As Object
            Dim p = _props.Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(_list(row)))
        End Function

        Private Function Summarize(data As PivotGridField, rows As List(Of Integer), rowField As PivotGridField, columnField As PivotGridField) As Object
            Dim nums = rows.Select(Function(i) SourceValue(i, data.FieldName)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            If rows.Count = 0 Then Return Nothing
            Select Case data.SummaryType
                Case PivotSummaryType.Count : Return rows.Count
                Case PivotSummaryType.Average : Return If(nums.Count = 0, Nothing, CObj(nums.Average()))
                Case PivotSummaryType.Min : Return If(nums.Count = 0, Nothing, CObj(nums.Min()))
                Case PivotSummaryType.Max : Return If(nums.Count = 0, Nothing, CObj(nums.Max()))
                Case PivotSummaryType.Custom
                    Dim e As New PivotGridCustomSummaryEventArgs(Me, data, rowField, columnField, rows, nums.Sum())
                    RaiseEvent CustomSummary(Me, e)
                    Return e.CustomValue
            End Select
            Return nums.Sum()
        End Function

        Private Sub ShowCells(data As PivotGridField)
            For Each f In _rowFields
                Columns.Add("r" & Columns.Count, f.Caption)
            Next
            If _rowFields.Count = 0 Then Columns.Add("r", "")
            Dim lead = Math.Max(_rowFields.Count, 1)
            For Each h In _cols
                Dim text = If(h.Type = PivotGridValueType.GrandTotal, If(OptionsView.ShowColumnGrandTotalHeader, "Grand Total", If(data Is Nothing, "", data.Caption)),
                              String.Join(" | ", h.Values.Select(Function(v, k) _colFields(k).ValueText(v))) & If(h.Type = PivotGridValueType.Total, " Total", ""))
                Dim col = Columns(Columns.Add("c" & Columns.Count, text))
                col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            For r = 0 To _rows.Count - 1
                Dim h = _rows(r)
                Dim cells(Columns.Count - 1) As Object
                For k = 0 To h.Level
                    cells(k) = _rowFields(k).ValueText(h.Values(k))
                Next
                If h.Type = PivotGridValueType.Total Then cells(h.Level) = cells(h.Level) & " Total"
                If h.Type = PivotGridValueType.GrandTotal Then cells(0) = "Grand Total"
                For c = 0 To _cols.Count - 1
                    cells(lead + c) = If(data Is Nothing, Convert.ToString(_cells(r, c)), data.CellFormat.GetDisplayText(_cells(r, c)))
                Next
                Rows.Add(cells)
            Next
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim lead = Math.Max(If(_rowFields Is Nothing, 0, _rowFields.Count), 1)
            Dim c = e.ColumnIndex - lead
            If c < 0 OrElse e.RowIndex < 0 OrElse e.RowIndex >= _rows.Count OrElse c >= _cols.Count Then Return
            Dim a As New AppearanceObject
            RaiseEvent CustomAppearance(Me, New PivotCustomAppearanceEventArgs(_cells(e.RowIndex, c), c, e.RowIndex, FieldOf(_colFields, _cols(c)), FieldOf(_rowFields, _rows(e.RowIndex)), a))
            If a.Options.UseBackColor Then e.CellStyle.BackColor = a.BackColor
            If a.Options.UseForeColor Then e.CellStyle.ForeColor = a.ForeColor
            If a.Options.UseFont Then e.CellStyle.Font = a.Font
        End Sub
    End Class

    Public Class PivotCellValueEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, dataField As PivotGridField, columnIndex As Integer, rowIndex As Integer, columnValueType As PivotGridValueType, rowValueType As PivotGridValueType, columnField As PivotGridField, rowField As PivotGridField)
            Me.Value = value : Me.DataField = dataField : Me.ColumnIndex = columnIndex : Me.RowIndex = rowIndex
            Me.ColumnValueType = columnValueType : Me.RowValueType = rowValueType : Me.ColumnField = columnField : Me.RowField = rowField
        End Sub
        Public Property Value As Object
        Public ReadOnly Property DataField As PivotGridField
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnValueType As PivotGridValueType
        Public ReadOnly Property RowValueType As PivotGridValueType
        Public ReadOnly Property ColumnField As PivotGridField
        Public ReadOnly Property RowField As PivotGridField
    End Class

    Public Class PivotCustomAppearanceEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, columnIndex As Integer, rowIndex As Integer, columnField As PivotGridField, rowField As PivotGridField, appearance As AppearanceObject)
            Me.Value = value : Me.ColumnIndex = columnIndex : Me.RowIndex = rowIndex : Me.ColumnField = columnField : Me.RowField = rowField : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property RowIndex As Integer
        Public ReadOnly Property ColumnField As PivotGridField
        Public ReadOnly Property RowField As PivotGridField
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class PivotSummaryValue
        Friend Sub New(summary As Object)
            Me.Summary = summary
        End Sub
        Public ReadOnly Property Summary As Object
    End Class

    ''' <summary>Asks for a cell's value (CustomValue); the data rows under the cell come from CreateDrillDownDataSource.</summary>
    Public Class PivotGridCustomSummaryEventArgs
        Inherits EventArgs
        Private ReadOnly _pivot As PivotGridControl, _rows As List(Of Integer)
        Friend Sub New(pivot As PivotGridControl, dataField As PivotGridField, rowField As PivotGridField, columnField As PivotGridField, rows As List(Of Integer), sum As Object)
            _pivot = pivot : _rows = rows : Me.DataField = dataField : Me.RowField = rowField : Me.ColumnField = columnField
            SummaryValue = New PivotSummaryValue(sum) : CustomValue = sum
        End Sub
        Public ReadOnly Property DataField As PivotGridField
        Public ReadOnly Property RowField As PivotGridField
        Public ReadOnly Property ColumnField As PivotGridField
        Public ReadOnly Property SummaryValue As PivotSummaryValue
        Public Property CustomValue As Object
        Public Function CreateDrillDownDataSource() As PivotDrillDownDataSource
            Return New PivotDrillDownDataSource(_pivot, _rows)
        End Function
    End Class

    Public Class PivotDrillDownDataSource
        Private ReadOnly _pivot As PivotGridControl, _rows As List(Of Integer)
        Friend Sub New(pivot As PivotGridControl, rows As List(Of Integer))
            _pivot = pivot : _rows = rows
        End Sub
        Public ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As PivotDrillDownDataRow
            Get
                Return New PivotDrillDownDataRow(_pivot, _rows(index))
            End Get
        End Property
    End Class

    ''' <summary>A data row under a cell; indexed by a field, it gives that field's raw value.</summary>
    Public Class PivotDrillDownDataRow
        Private ReadOnly _pivot As PivotGridControl
        Friend Sub New(pivot As PivotGridControl, listSourceRowIndex As Integer)
            _pivot = pivot : Me.ListSourceRowIndex = listSourceRowIndex
        End Sub
        Public ReadOnly Property ListSourceRowIndex As Integer
        Default Public ReadOnly Property Item(field As PivotGridField) As Object
            Get
                Return _pivot.SourceValue(ListSourceRowIndex, field.FieldName)
            End Get
        End Property
        Default Public ReadOnly Property Item(fieldName As String) As Object
            Get
                Return _pivot.SourceValue(ListSourceRowIndex, fieldName)
            End Get
        End Property
    End Class

    Public Class PivotGridCustomFieldSortEventArgs
        Inherits EventArgs
        Private ReadOnly _pivot As PivotGridControl
        Friend Sub New(pivot As PivotGridControl, field As PivotGridField, value1 As Object, value2 As Object, row1 As Integer, row2 As Integer)
            _pivot = pivot : Me.Field = field : Me.Value1 = value1 : Me.Value2 = value2 : ListSourceRowIndex1 = row1 : ListSourceRowIndex2 = row2
        End Sub
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property Value1 As Object
        Public ReadOnly Property Value2 As Object
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public Property Result As Integer
        Public Property Handled As Boolean
        Public Function GetListSourceColumnValue(listSourceRowIndex As Integer, columnName As String) As Object
            Return _pivot.SourceValue(listSourceRowIndex, columnName)
        End Function
    End Class

End Namespace
