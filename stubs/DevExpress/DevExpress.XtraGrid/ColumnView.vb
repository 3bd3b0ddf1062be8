' Stand-in for DevExpress (XtraGrid library): BaseView and ColumnView, the rows a view reads from its GridControl's DataSource.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private _grid As GridControl
        Protected UpdateLevel As Integer
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown(sender As Object, e As KeyEventArgs)
        Public Event KeyUp(sender As Object, e As KeyEventArgs)
        Public Event KeyPress(sender As Object, e As KeyPressEventArgs)
        Public Event LostFocus As EventHandler

        Public Property Name As String
        Public Property Tag As Object
        Public Property PaintStyleName As String
        Public Property BorderStyle As BorderStyles
        Public Property ViewCaption As String

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                OnGridChanged()
            End Set
        End Property

        Protected Overridable ReadOnly Property ViewName As String
            Get
                Return "BaseView"
            End Get
        End Property

        ''' <summary>True when this view is the one its GridControl shows.</summary>
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _grid IsNot Nothing AndAlso _grid.MainView Is Me
            End Get
        End Property

        Friend Overridable Sub OnGridChanged()
        End Sub

        Public Sub Focus()
            If _grid IsNot Nothing Then _grid.Focus()
        End Sub

        Public Sub BeginUpdate()
            UpdateLevel += 1
        End Sub

        Public Sub EndUpdate()
            UpdateLevel -= 1
            If UpdateLevel = 0 Then RefreshData()
        End Sub

        Public Overridable Sub RefreshData()
        End Sub

        Public Overridable Sub CopyToClipboard()
        End Sub

        Public Function GetViewInfo() As ViewInfo.BaseViewInfo
            Return CreateViewInfo()
        End Function

        Friend Overridable Function CreateViewInfo() As ViewInfo.BaseViewInfo
            Return New ViewInfo.BaseViewInfo(Me)
        End Function

        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
        Friend Sub RaiseKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub
        Friend Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub
        Friend Sub RaiseLostFocus(e As EventArgs)
            RaiseEvent LostFocus(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            UpdateLevel += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    ''' <summary>
    ''' A view of rows and columns. Data rows have handles 0..DataRowCount-1 in display order (grouped, then
    ''' sorted columns); group rows have handles -1, -2, ...; the visible rows are the group rows and the data
    ''' rows of expanded groups. The rows are shown in the GridControl's inner DataGridView (virtual mode).
    ''' </summary>
    Public Class ColumnView
        Inherits BaseView
        Private _list As IList
        Private _props As PropertyDescriptorCollection = New PropertyDescriptorCollection(Nothing)
        Private _rows As New List(Of Integer)
        Private ReadOnly _groups As New List(Of GroupRow)
        Private ReadOnly _visible As New List(Of Integer)
        Private ReadOnly _expanded As New HashSet(Of String)
        Private ReadOnly _selected As New SortedSet(Of Integer)
        Private ReadOnly _unbound As New Dictionary(Of String, Object)
        Private ReadOnly _errors As New Dictionary(Of GridColumn, String)
        Private _focused As Integer = GridControl.InvalidRowHandle
        Private _newItem As Object
        Private _syncing As Boolean
        Private _rowModified As Boolean
        Private _edited As Object, _hasEdited As Boolean
        Private _editor As TextEdit
        Private _findText As String = ""
        Private _find As TextBox
        Private _displayPending As Boolean

        Public Event FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)
        Public Event CellValueChanged(sender As Object, e As CellValueChangedEventArgs)
        Public Event CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs)
        Public Event CustomColumnDisplayText(sender As Object, e As CustomColumnDisplayTextEventArgs)
        Public Event ShowingEditor(sender As Object, e As CancelEventArgs)
        Public Event ShownEditor As EventHandler
        Public Event ValidatingEditor(sender As Object, e As BaseContainerValidateEditorEventArgs)
        Public Event ValidateRow(sender As Object, e As ValidateRowEventArgs)
        Public Event InvalidRowException(sender As Object, e As InvalidRowExceptionEventArgs)
        Public Event SelectionChanged(sender As Object, e As SelectionChangedEventArgs)
        Public Event CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs)
        Public Event CustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs)

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection(Me)
        Public Property FocusedColumn As GridColumn

        Friend ReadOnly Property Grid As GridInner
            Get
                Return If(IsShown, GridControl.Inner, Nothing)
            End Get
        End Property

#Region "data"
        ''' <summary>Reads the list again from the GridControl and rebuilds the rows.</summary>
        Friend Sub DataChanged()
            Dim list = If(IsShown, GridControl.GetList(), Nothing)
            If list IsNot _list Then
                Dim old = TryCast(_list, IBindingList)
                If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf ListChanged
                _list = list
                _unbound.Clear()
                _focused = GridControl.InvalidRowHandle
                Dim b = TryCast(list, IBindingList)
                If b IsNot Nothing Then AddHandler b.ListChanged, AddressOf ListChanged
            End If
            _props = If(list Is Nothing, New PropertyDescriptorCollection(Nothing), ListBindingHelper.GetListItemProperties(list))
            If Columns.Count = 0 AndAlso list IsNot Nothing Then PopulateColumns()
            BuildRows()
        End Sub

        Friend Overrides Sub OnGridChanged()
            If IsShown Then DataChanged()
        End Sub

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then
                If Grid IsNot Nothing Then Grid.Invalidate() : GridControl.Footer.Invalidate()
            ElseIf e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                DataChanged()
            Else
                BuildRows()
            End If
        End Sub

        ''' <summary>Keeps only the rows where a shown column contains this text (the find panel's).</summary>
        Friend Property FindText As String
            Get
                Return _findText
            End Get
            Set(value As String)
                _findText = value
                BuildRows()
            End Set
        End Property

        ''' <summary>Shows a box above the rows; typing in it keeps the rows whose shown text contains it.</summary>
        Public Sub ShowFindPanel()
            If _find Is Nothing Then
                _find = New TextBox With {.Dock = DockStyle.Top}
                AddHandler _find.TextChanged, Sub(s, e) FindText = _find.Text
            End If
            If IsShown AndAlso _find.Parent Is Nothing Then GridControl.Controls.Add(_find) : _find.BringToFront() : GridControl.Inner.BringToFront()
        End Sub

        Public Overrides Sub RefreshData()
            DataChanged()
        End Sub

        Private ReadOnly Property Suspended As Boolean
            Get
                Return UpdateLevel > 0 OrElse (GridControl IsNot Nothing AndAlso GridControl.Initializing)
            End Get
        End Property

        ''' <summary>Orders the list's rows by grouped then sorted columns, builds the groups and shows them.</summary>
        Private Sub BuildRows()
            If Suspended Then Return
            Dim record = GetDataSourceRowIndex(_focused)
            Dim n = If(_list Is Nothing, 0, _list.Count)
            Dim rows = Enumerable.Range(0, n).ToList()
            Dim pending = If(_newItem Is Nothing, -1, _list.IndexOf(_newItem))
            If pending >= 0 Then rows.Remove(pending)
            If _findText <> "" Then
                Dim cols = VisibleColumns
                rows = rows.Where(Function(i) cols.Any(Function(c) Convert.ToString(GetListSourceRowCellValue(i, c)).IndexOf(_findText, StringComparison.CurrentCultureIgnoreCase) >= 0)).ToList()
            End If
            Dim keys = GroupedColumns.Concat(Columns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None AndAlso c.GroupIndex < 0).OrderBy(Function(c) c.SortIndex)).ToList()
            If keys.Count > 0 Then
                Dim cmp As New ValueComparer
                Dim ordered As IOrderedEnumerable(Of Integer) = Nothing
                For Each k In keys
                    Dim c = k
                    Dim key As Func(Of Integer, Object) = Function(i) GetListSourceRowCellValue(i, c)
                    Dim desc = c.SortOrder = ColumnSortOrder.Descending
                    If ordered Is Nothing Then
                        ordered = If(desc, rows.OrderByDescending(key, cmp), rows.OrderBy(key, cmp))
                    Else
                        ordered = If(desc, ordered.ThenByDescending(key, cmp), ordered.ThenBy(key, cmp))
                    End If
                Next
                rows = ordered.ToList()
            End If
            If pending >= 0 Then rows.Add(pending)
            _rows = rows
            _selected.Clear()
            BuildGroups()
            Dim old = _focused
            If record >= 0 AndAlso _visible.Contains(_rows.IndexOf(record)) Then _focused = _rows.IndexOf(record)
            If Not IsValidRowHandle(_focused) Then _focused = If(_visible.Count > 0, _visible(0), GridControl.InvalidRowHandle)
            ScheduleDisplay()
            If old <> _focused Then OnFocusedRowChanged(old)
        End Sub

        Private Class ValueComparer
            Implements IComparer(Of Object)
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer(Of Object).Compare
                Dim nx = x Is Nothing OrElse IsDBNull(x), ny = y Is Nothing OrElse IsDBNull(y)
                If nx OrElse ny Then Return If(nx, 0, 1) - If(ny, 0, 1)
                If x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable Then Return DirectCast(x, IComparable).CompareTo(y)
                Return String.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture)
            End Function
        End Class

        Friend ReadOnly Property GroupedColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            End Get
        End Property

        Private Class GroupRow
            Public Level As Integer, Column As GridColumn, Value As Object, First, Last As Integer, Key As String
            Public ReadOnly Children As New List(Of Integer)
        End Class

        Private Sub BuildGroups()
            _groups.Clear()
            Dim cols = GroupedColumns
            If cols.Count > 0 Then AddGroups(Nothing, 0, 0, _rows.Count - 1, cols)
            BuildVisible()
        End Sub

        Private Sub AddGroups(parent As GroupRow, level As Integer, first As Integer, last As Integer, cols As List(Of GridColumn))
            Dim i = first
            While i <= last
                Dim v = GetRowCellValue(i, cols(level))
                Dim j = i
                While j < last AndAlso Object.Equals(GetRowCellValue(j + 1, cols(level)), v)
                    j += 1
                End While
                Dim g As New GroupRow With {.Level = level, .Column = cols(level), .Value = v, .First = i, .Last = j,
                    .Key = If(parent Is Nothing, "", parent.Key & ChrW(1)) & Convert.ToString(v)}
                _groups.Add(g)
                If parent IsNot Nothing Then parent.Children.Add(-_groups.Count)
                If level + 1 < cols.Count Then AddGroups(g, level + 1, i, j, cols)
                i = j + 1
            End While
        End Sub

        Private Sub BuildVisible()
            _visible.Clear()
            If _groups.Count = 0 Then
                _visible.AddRange(Enumerable.Range(0, _rows.Count))
                Return
            End If
            For k = 0 To _groups.Count - 1
                If _groups(k).Level = 0 Then AddVisible(-k - 1)
            Next
            If _newItem IsNot Nothing AndAlso Not _visible.Contains(_rows.Count - 1) Then _visible.Add(_rows.Count - 1)
        End Sub

        Private Sub AddVisible(handle As Integer)
            _visible.Add(handle)
            Dim g = _groups(-handle - 1)
            If Not _expanded.Contains(g.Key) Then Return
            If g.Children.Count > 0 Then
                g.Children.ForEach(AddressOf AddVisible)
            Else
                _visible.AddRange(Enumerable.Range(g.First, g.Last - g.First + 1))
            End If
        End Sub

        ''' <summary>Expands or collapses the groups that match, then shows the rows again.</summary>
        Friend Sub SetExpanded(match As Func(Of Integer, Boolean), expand As Boolean)
            For k = 0 To _groups.Count - 1
                If match(k) Then
                    If expand Then _expanded.Add(_groups(k).Key) Else _expanded.Remove(_groups(k).Key)
                End If
            Next
            BuildVisible()
            Dim old = _focused
            If Not _visible.Contains(_focused) Then _focused = If(_visible.Count > 0, _visible(0), GridControl.InvalidRowHandle)
            ScheduleDisplay()
            If old <> _focused Then OnFocusedRowChanged(old)
        End Sub

        Friend Function GroupLevel(k As Integer) As Integer
            Return _groups(k).Level
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return rowHandle < 0 AndAlso rowHandle > GridControl.InvalidRowHandle AndAlso -rowHandle - 1 < _groups.Count
        End Function

        Public Function GetGroupRowValue(rowHandle As Integer) As Object
            Return If(IsGroupRow(rowHandle), _groups(-rowHandle - 1).Value, Nothing)
        End Function

        ''' <summary>Grouped columns; setting it groups by the first columns of SortInfo.</summary>
        Public Property GroupCount As Integer
            Get
                Return GroupedColumns.Count
            End Get
            Set(value As Integer)
                SortGroupCount = value
                For i = 0 To SortInfo.Count - 1
                    SortInfo(i).Column.SetGroupIndex(If(i < value, i, -1))
                Next
                LayoutChanged()
            End Set
        End Property

        Friend SortGroupCount As Integer

        Public Sub ClearGrouping()
            For Each c In Columns
                c.SetGroupIndex(-1)
            Next
            LayoutChanged()
        End Sub

        ''' <summary>Data rows (after grouping), not counting group rows.</summary>
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        ''' <summary>Visible rows: group rows and the data rows of expanded groups.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return _visible.Count
            End Get
        End Property

        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return (rowHandle >= 0 AndAlso rowHandle < _rows.Count) OrElse IsGroupRow(rowHandle)
        End Function

        Public Function GetVisibleRowHandle(visibleIndex As Integer) As Integer
            Return If(visibleIndex >= 0 AndAlso visibleIndex < _visible.Count, _visible(visibleIndex), GridControl.InvalidRowHandle)
        End Function

        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Return _visible.IndexOf(rowHandle)
        End Function

        Public Function GetNextVisibleRow(visibleIndex As Integer) As Integer
            Return If(visibleIndex + 1 < _visible.Count, visibleIndex + 1, GridControl.InvalidRowHandle)
        End Function

        ''' <summary>The handle of the data row at an index of the data source.</summary>
        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            Dim h = _rows.IndexOf(listSourceRowIndex)
            Return If(h < 0, GridControl.InvalidRowHandle, h)
        End Function

        ''' <summary>The index in the data source of a data row, or -1.</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Return If(rowHandle >= 0 AndAlso rowHandle < _rows.Count, _rows(rowHandle), -1)
        End Function

        Public Function GetRow(rowHandle As Integer) As Object
            Dim i = GetDataSourceRowIndex(rowHandle)
            Return If(i < 0, Nothing, _list(i))
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim v = TryCast(GetRow(rowHandle), DataRowView)
            Return If(v Is Nothing, TryCast(GetRow(rowHandle), DataRow), v.Row)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Private Function FindProperty(fieldName As String) As PropertyDescriptor
            If String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return _props.Find(fieldName, True)
        End Function

        ''' <summary>An unbound column reads and keeps its own values, unless the data source has a field of its name (that field is used).</summary>
        Private Function Desvinculada(column As GridColumn) As Boolean
            Return column.UnboundType <> UnboundColumnType.Bound AndAlso FindProperty(column.FieldName) Is Nothing
        End Function

        ''' <summary>The column of a field, or Nothing.</summary>
        Friend Function FieldColumn(fieldName As String) As GridColumn
            Return Columns.ColumnByFieldName(fieldName)
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Return GetListSourceRowCellValue(listSourceRowIndex, FieldColumn(fieldName), fieldName)
        End Function

        Friend Function GetListSourceRowCellValue(listSourceRowIndex As Integer, column As GridColumn) As Object
            Return GetListSourceRowCellValue(listSourceRowIndex, column, column.FieldName)
        End Function

        Private Function GetListSourceRowCellValue(index As Integer, column As GridColumn, fieldName As String) As Object
            If _list Is Nothing OrElse index < 0 OrElse index >= _list.Count Then Return Nothing
            If column IsNot Nothing AndAlso Desvinculada(column) Then
                Dim key = index & ChrW(1) & column.FieldName
                Dim stored As Object = Nothing
                _unbound.TryGetValue(key, stored)
                Dim e As New CustomColumnDataEventArgs(column, index, stored, True, _list(index))
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Dim p = FindProperty(fieldName)
            Return If(p Is Nothing, Nothing, p.GetValue(_list(index)))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Return GetListSourceRowCellValue(GetDataSourceRowIndex(rowHandle), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetListSourceRowCellValue(GetDataSourceRowIndex(rowHandle), column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        ''' <summary>The text a cell shows: the column's format (or its editor's), then CustomColumnDisplayText.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Dim v = GetRowCellValue(rowHandle, column)
            Dim text As String
            If column.DisplayFormat.FormatString = "" AndAlso column.ColumnEdit Is Nothing AndAlso TypeOf v Is Date AndAlso CDate(v).TimeOfDay = TimeSpan.Zero Then
                text = CDate(v).ToShortDateString()
            ElseIf column.DisplayFormat.FormatString <> "" OrElse column.ColumnEdit Is Nothing Then
                text = column.DisplayFormat.GetDisplayText(v)
            Else
                text = column.ColumnEdit.GetDisplayText(v)
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(column, v, text, GetDataSourceRowIndex(rowHandle))
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = FieldColumn(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            Else
                Dim p = FindProperty(fieldName)
                Dim row = GetRow(rowHandle)
                If p IsNot Nothing AndAlso row IsNot Nothing Then p.SetValue(row, ToFieldValue(row, value))
            End If
        End Sub

        ''' <summary>Writes a cell into the data source (or keeps an unbound one) and raises CellValueChanged.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim index = GetDataSourceRowIndex(rowHandle)
            If index < 0 OrElse column Is Nothing Then Return
            If Desvinculada(column) Then
                _unbound(index & ChrW(1) & column.FieldName) = value
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, index, value, False, _list(index)))
            Else
                Dim p = FindProperty(column.FieldName)
                If p Is Nothing Then Return
                p.SetValue(_list(index), ToFieldValue(_list(index), value))
            End If
            If Grid IsNot Nothing Then Grid.Invalidate() : GridControl.Footer.Invalidate()
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Private Shared Function ToFieldValue(row As Object, value As Object) As Object
            Return If(value Is Nothing AndAlso TypeOf row Is DataRowView, DBNull.Value, value)
        End Function

        ''' <summary>Adds a row to the data source (kept last until committed) and focuses it.</summary>
        Public Sub AddNewRow()
            Dim b = TryCast(_list, IBindingList)
            If b Is Nothing Then Return
            CommitNewRow()
            _newItem = b.AddNew()
            BuildRows()
            FocusedRowHandle = _rows.Count - 1
        End Sub

        ''' <summary>Removes a data row from the data source.</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            Dim i = GetDataSourceRowIndex(rowHandle)
            If i < 0 Then Return
            Dim v = TryCast(_list(i), DataRowView)
            If v IsNot Nothing Then v.Delete() Else _list.RemoveAt(i)
            If TypeOf _list IsNot IBindingList Then BuildRows()
        End Sub

        ''' <summary>Puts the selected rows' shown texts on the clipboard, a tab between cells.</summary>
        Public Overrides Sub CopyToClipboard()
            Dim cols = VisibleColumns
            Dim lines = GetSelectedRows().Where(Function(h) h >= 0).Select(Function(h) String.Join(vbTab, cols.Select(Function(c) GetRowCellDisplayText(h, c))))
            If lines.Any() Then Clipboard.SetText(String.Join(vbCrLf, lines))
        End Sub

        ''' <summary>Moving off the row AddNewRow added puts it into the data source for good.</summary>
        Private Sub LeaveNewRow()
            If _newItem IsNot Nothing AndAlso GetRow(_focused) IsNot _newItem Then CommitNewRow()
        End Sub

        Private Sub CommitNewRow()
            If _newItem Is Nothing Then Return
            Dim i = _newItem
            _newItem = Nothing
            Dim ce = TryCast(_list, ICancelAddNew)
            If ce IsNot Nothing Then ce.EndNew(_list.IndexOf(i)) Else If TypeOf i Is IEditableObject Then DirectCast(i, IEditableObject).EndEdit()
        End Sub

        Public Sub UpdateCurrentRow()
            CommitNewRow()
            If Grid IsNot Nothing AndAlso Grid.IsCurrentCellInEditMode Then Grid.EndEdit()
        End Sub

        Public Sub PopulateColumns()
            Columns.Clear()
            For Each p As PropertyDescriptor In _props
                If Not GetType(IList).IsAssignableFrom(p.PropertyType) Then Columns.AddVisible(p.Name)
            Next
        End Sub

        Public Sub PopulateColumns(dataSource As Object)
            _props = ListBindingHelper.GetListItemProperties(dataSource)
            PopulateColumns()
        End Sub
#End Region

#Region "focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If _visible.Count = 0 Then Return
                If value >= 0 Then value = Math.Min(value, _rows.Count - 1)
                If Not IsValidRowHandle(value) Then value = _visible(0)
                If value = _focused Then Return
                Dim old = _focused
                _focused = value
                LeaveNewRow()
                If _selected.Count > 0 AndAlso Not MultiSelectOn Then _selected.Clear()
                ShowFocus()
                OnFocusedRowChanged(old)
            End Set
        End Property

        Private Sub OnFocusedRowChanged(old As Integer)
            _errors.Clear()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(old, _focused))
        End Sub

        Public Sub MoveFirst()
            If _visible.Count > 0 Then FocusedRowHandle = _visible(0)
        End Sub

        Public Sub MoveLast()
            If _visible.Count > 0 Then FocusedRowHandle = _visible(_visible.Count - 1)
        End Sub

        Public Sub MoveNext()
            Dim i = _visible.IndexOf(_focused)
            If i >= 0 AndAlso i + 1 < _visible.Count Then FocusedRowHandle = _visible(i + 1)
        End Sub

        Public Sub MovePrev()
            Dim i = _visible.IndexOf(_focused)
            If i > 0 Then FocusedRowHandle = _visible(i - 1)
        End Sub

        Friend Overridable ReadOnly Property MultiSelectOn As Boolean
            Get
                Return False
            End Get
        End Property

        Public Function GetSelectedRows() As Integer()
            If MultiSelectOn Then Return _selected.ToArray()
            Return If(IsValidRowHandle(_focused), {_focused}, New Integer() {})
        End Function

        Public Sub SelectRow(rowHandle As Integer)
            If Not IsValidRowHandle(rowHandle) OrElse Not MultiSelectOn Then Return
            If _selected.Add(rowHandle) Then
                ShowSelection()
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Add, rowHandle))
            End If
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If _selected.Remove(rowHandle) Then
                ShowSelection()
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Remove, rowHandle))
            End If
        End Sub

        Public Sub ClearSelection()
            If _selected.Count = 0 Then Return
            _selected.Clear()
            ShowSelection()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Public Sub SelectAll()
            If Not MultiSelectOn Then Return
            _selected.UnionWith(Enumerable.Range(0, _rows.Count))
            ShowSelection()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return If(MultiSelectOn, _selected.Contains(rowHandle), rowHandle = _focused)
        End Function

        Public Sub SetColumnError(column As GridColumn, errorText As String)
            If column Is Nothing Then
                _errors.Clear()
            ElseIf String.IsNullOrEmpty(errorText) Then
                _errors.Remove(column)
            Else
                _errors(column) = errorText
            End If
            If Grid IsNot Nothing Then Grid.Invalidate()
        End Sub
#End Region

#Region "summaries"
        ''' <summary>Computes a summary over the data rows (a custom one through CustomSummaryCalculate).</summary>
        Friend Function CalcSummary(item As GridSummaryItem, column As GridColumn) As Object
            Dim field = If(String.IsNullOrEmpty(item.FieldName), If(column Is Nothing, "", column.FieldName), item.FieldName)
            Dim c = If(FieldColumn(field), column)
            Dim value As Func(Of Integer, Object) = Function(h) If(c IsNot Nothing AndAlso c.FieldName = field, GetRowCellValue(h, c), GetRowCellValue(h, field))
            Select Case item.SummaryType
                Case SummaryItemType.Count
                    Return _rows.Count
                Case SummaryItemType.Custom
                    Dim e As New CustomSummaryEventArgs(CustomSummaryProcess.Start, item, GridControl.InvalidRowHandle, Nothing, Nothing, True, 0)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Dim total = e.TotalValue
                    For h = 0 To _rows.Count - 1
                        e = New CustomSummaryEventArgs(CustomSummaryProcess.Calculate, item, h, value(h), total, True, 0)
                        RaiseEvent CustomSummaryCalculate(Me, e)
                        total = e.TotalValue
                    Next
                    e = New CustomSummaryEventArgs(CustomSummaryProcess.Finalize, item, GridControl.InvalidRowHandle, Nothing, total, True, 0)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Return e.TotalValue
                Case SummaryItemType.None
                    Return Nothing
            End Select
            Dim nums = Enumerable.Range(0, _rows.Count).Select(value).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            Select Case item.SummaryType
                Case SummaryItemType.Sum : Return nums.Sum()
                Case SummaryItemType.Average : Return If(nums.Count = 0, 0D, nums.Average())
                Case SummaryItemType.Min : Return If(nums.Count = 0, Nothing, CObj(nums.Min()))
                Case Else : Return If(nums.Count = 0, Nothing, CObj(nums.Max()))
            End Select
        End Function

        Public Sub UpdateSummary()
            If GridControl IsNot Nothing Then GridControl.Footer.Invalidate()
        End Sub

        Public Sub UpdateTotalSummary()
            UpdateSummary()
        End Sub

        Friend Overridable ReadOnly Property FooterShown As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Draws each shown column's summary under it.</summary>
        Friend Sub PaintFooter(g As Graphics, bounds As Rectangle)
            Dim grid = Me.Grid
            If grid Is Nothing Then Return
            For Each dc As DataGridViewColumn In grid.Columns
                Dim r = grid.GetColumnDisplayRectangle(dc.Index, False)
                Dim col = TryCast(dc.Tag, GridColumn)
                If r.Width = 0 OrElse col Is Nothing OrElse col.Summary.Count = 0 Then Continue For
                Dim cell As New Rectangle(r.X, bounds.Y + 2, r.Width, bounds.Height - 4)
                Dim item = col.Summary(0)
                Dim e As New Grid.FooterCellCustomDrawEventArgs(g, cell, col, item.GetDisplayText(item.SummaryValue), item.SummaryValue)
                OnCustomDrawFooterCell(e)
                If Not e.Handled Then
                    ControlPaint.DrawBorder3D(g, cell, Border3DStyle.SunkenOuter)
                    TextRenderer.DrawText(g, e.Info.DisplayText, If(e.Appearance.Options.UseFont, e.Appearance.Font, grid.Font), cell, SystemColors.ControlText,
                                          TextFormatFlags.VerticalCenter Or TextFormatFlags.Right Or TextFormatFlags.EndEllipsis)
                End If
            Next
        End Sub

        Friend Overridable Sub OnCustomDrawFooterCell(e As Grid.FooterCellCustomDrawEventArgs)
        End Sub
#End Region

#Region "display"
        Friend Sub LayoutChanged()
            BuildRows()
        End Sub

        ''' <summary>Shows now the columns and rows that wait for the current changes to be done.</summary>
        Friend Sub DisplayPendingNow()
            If Not _displayPending Then Return
            LayoutColumns()
            ShowRows()
        End Sub

        ''' <summary>Shows columns and rows on the inner grid once the current changes are done (it has a window).</summary>
        Private Sub ScheduleDisplay()
            Dim grid = Me.Grid
            If grid Is Nothing OrElse _displayPending OrElse Not grid.IsHandleCreated Then Return
            _displayPending = True
            grid.BeginInvoke(Sub()
                                 _displayPending = False
                                 If grid.IsDisposed OrElse Me.Grid IsNot grid Then Return
                                 LayoutColumns()
                                 ShowRows()
                             End Sub)
        End Sub

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(AddressOf Shows).OrderBy(Function(c) c.RawVisibleIndex).ThenByDescending(Function(c) c.VisibleOrder).ToList()
            End Get
        End Property

        ''' <summary>Whether the view shows the column.</summary>
        Friend Overridable Function Shows(c As GridColumn) As Boolean
            Return c.Visible
        End Function

        Friend Overridable ReadOnly Property Editable As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>Makes the inner grid's columns from the visible columns.</summary>
        Private Sub LayoutColumns()
            Dim grid = Me.Grid
            If grid Is Nothing OrElse Suspended Then Return
            _syncing = True
            Try
                grid.Rows.Clear()
                grid.Columns.Clear()
                ApplyOptions(grid)
                For Each c In VisibleColumns
                    Dim p = FindProperty(c.FieldName)
                    Dim dc As DataGridViewColumn = If(IsCheckColumn(c, p), New DataGridViewCheckBoxColumn,
                        If(ButtonItem(c) IsNot Nothing, CType(New DataGridViewButtonColumn, DataGridViewColumn), New DataGridViewTextBoxColumn))
                    dc.Name = c.Name
                    dc.HeaderText = c.GetCaption()
                    dc.Tag = c
                    dc.Width = Math.Max(c.Width, 5)
                    dc.FillWeight = Math.Max(c.Width, 5)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.ReadOnly = Not (Editable AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly)
                    dc.Frozen = c.Fixed = FixedStyle.Left
                    ApplyToStyle(c.AppearanceCell, dc.DefaultCellStyle)
                    If c.SortOrder <> ColumnSortOrder.None Then dc.HeaderCell.SortGlyphDirection = If(c.SortOrder = ColumnSortOrder.Ascending, SortOrder.Ascending, SortOrder.Descending)
                    grid.Columns.Add(dc)
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Private Shared Sub ApplyToStyle(a As AppearanceObject, style As DataGridViewCellStyle)
            If a.Options.UseFont Then style.Font = a.Font
            If a.Options.UseBackColor Then style.BackColor = a.BackColor
            If a.Options.UseForeColor Then style.ForeColor = a.ForeColor
            Select Case a.TextOptions.HAlignment
                Case HorzAlignment.Near : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : style.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        End Sub

        ''' <summary>The button editor of a column shown as buttons (not a combo, look-up or other popup editor).</summary>
        Private Shared Function ButtonItem(c As GridColumn) As RepositoryItemButtonEdit
            Return If(TypeOf c.ColumnEdit Is RepositoryItemPopupBase, Nothing, TryCast(c.ColumnEdit, RepositoryItemButtonEdit))
        End Function

        ''' <summary>A click on a button cell is a click on the column editor's first button, its editor holding the cell's value.</summary>
        Friend Sub InnerCellContentClick(e As DataGridViewCellEventArgs)
            Dim h = RowAt(e.RowIndex), c = ColumnAt(e.ColumnIndex)
            Dim item = If(c Is Nothing OrElse h < 0, Nothing, ButtonItem(c))
            If item Is Nothing OrElse item.Buttons.Count = 0 Then Return
            Dim ed = TryCast(item.CreateEditor(), ButtonEdit)
            If ed Is Nothing Then Return
            ed.EditValue = GetRowCellValue(h, c)
            ed.PerformClick(item.Buttons(0))
        End Sub

        Private Shared Function IsCheckColumn(c As GridColumn, p As PropertyDescriptor) As Boolean
            If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit Then Return True
            Return c.ColumnEdit Is Nothing AndAlso p IsNot Nothing AndAlso p.PropertyType Is GetType(Boolean)
        End Function

        ''' <summary>Puts the view's options on the inner grid (each kind of view adds its own).</summary>
        Friend Overridable Sub ApplyOptions(grid As DataGridView)
            grid.MultiSelect = MultiSelectOn
            grid.ReadOnly = Not Editable
        End Sub

        ''' <summary>Shows the current rows, focus and selection on the inner grid.</summary>
        Private Sub ShowRows()
            Dim grid = Me.Grid
            If grid Is Nothing OrElse Suspended Then Return
            _syncing = True
            Try
                If grid.IsCurrentCellInEditMode Then grid.CancelEdit()
                grid.Rows.Clear()
                If grid.ColumnCount > 0 Then grid.RowCount = _visible.Count
            Finally
                _syncing = False
            End Try
            ShowFocus()
            grid.Invalidate()
            GridControl.Footer.Visible = FooterShown
            GridControl.Footer.Invalidate()
        End Sub

        Private Sub ShowFocus()
            Dim grid = Me.Grid
            If grid Is Nothing OrElse grid.ColumnCount = 0 OrElse Suspended Then Return
            Dim i = _visible.IndexOf(_focused)
            _syncing = True
            Try
                If i >= 0 AndAlso i < grid.RowCount Then
                    Dim col = If(grid.CurrentCell IsNot Nothing, grid.CurrentCell.ColumnIndex, 0)
                    If grid.CurrentCell Is Nothing OrElse grid.CurrentCell.RowIndex <> i Then grid.CurrentCell = grid(col, i)
                End If
            Catch ex As InvalidOperationException
            Finally
                _syncing = False
            End Try
            ShowSelection()
        End Sub

        Private Sub ShowSelection()
            Dim grid = Me.Grid
            If grid Is Nothing OrElse grid.RowCount = 0 Then Return
            _syncing = True
            Try
                grid.ClearSelection()
                For Each h In If(MultiSelectOn, CType(_selected, IEnumerable(Of Integer)), {_focused})
                    Dim i = _visible.IndexOf(h)
                    If i >= 0 AndAlso i < grid.RowCount Then grid.Rows(i).Selected = True
                Next
            Finally
                _syncing = False
            End Try
        End Sub

        Private Function RowAt(rowIndex As Integer) As Integer
            Return If(rowIndex >= 0 AndAlso rowIndex < _visible.Count, _visible(rowIndex), GridControl.InvalidRowHandle)
        End Function

        Private Function ColumnAt(columnIndex As Integer) As GridColumn
            Dim grid = Me.Grid
            Return If(grid Is Nothing OrElse columnIndex < 0 OrElse columnIndex >= grid.ColumnCount, Nothing, TryCast(grid.Columns(columnIndex).Tag, GridColumn))
        End Function

        Friend Sub InnerCellValueNeeded(e As DataGridViewCellValueEventArgs)
            Dim h = RowAt(e.RowIndex), c = ColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            If IsGroupRow(h) Then
                Dim g = _groups(-h - 1)
                e.Value = If(e.ColumnIndex = 0, New String(" "c, g.Level * 3) & If(_expanded.Contains(g.Key), "▾ ", "▸ ") & g.Column.GetCaption() & ": " &
                             g.Column.DisplayFormat.GetDisplayText(g.Value) & " (" & (g.Last - g.First + 1) & ")", Nothing)
            ElseIf TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewButtonColumn Then
                Dim b = ButtonItem(c)
                e.Value = If(b.TextEditStyle <> TextEditStyles.HideTextEditor OrElse b.Buttons.Count = 0, GetRowCellDisplayText(h, c),
                             If(b.Buttons(0).Caption <> "", b.Buttons(0).Caption, b.Buttons(0).Kind.ToString()))
            ElseIf TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim v = GetRowCellValue(h, c)
                Dim ce = TryCast(c.ColumnEdit, RepositoryItemCheckEdit)
                e.Value = If(ce IsNot Nothing, ce.GetCheckState(v) = CheckState.Checked, v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso CBool(v))
            Else
                e.Value = GetRowCellDisplayText(h, c)
            End If
        End Sub

        Friend Sub InnerCellValuePushed(e As DataGridViewCellValueEventArgs)
            Dim h = RowAt(e.RowIndex), c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse h < 0 Then Return
            Dim v = If(_hasEdited, _edited, e.Value)
            _hasEdited = False
            If TypeOf Grid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim ce = TryCast(c.ColumnEdit, RepositoryItemCheckEdit)
                If ce IsNot Nothing Then v = ce.GetValue(If(CBool(v), CheckState.Checked, CheckState.Unchecked))
            ElseIf TypeOf v Is String AndAlso String.IsNullOrEmpty(CStr(v)) Then
                v = DBNull.Value
            End If
            _rowModified = True
            SetRowCellValue(h, c, v)
        End Sub

        Friend Sub InnerCellErrorTextNeeded(e As DataGridViewCellErrorTextNeededEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing AndAlso RowAt(e.RowIndex) = _focused AndAlso _errors.ContainsKey(c) Then e.ErrorText = _errors(c)
        End Sub

        Friend Sub InnerCellFormatting(e As DataGridViewCellFormattingEventArgs)
            Dim h = RowAt(e.RowIndex), c = ColumnAt(e.ColumnIndex)
            If c Is Nothing Then Return
            If IsGroupRow(h) Then
                e.CellStyle.BackColor = SystemColors.ControlLight
                e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Bold)
                Return
            End If
            Dim a As New AppearanceObject
            OnRowCellStyle(h, c, a)
            If a.Options.UseBackColor Then e.CellStyle.BackColor = a.BackColor : e.CellStyle.SelectionBackColor = ControlPaint.Dark(a.BackColor, 0.1F)
            If a.Options.UseForeColor Then e.CellStyle.ForeColor = a.ForeColor : e.CellStyle.SelectionForeColor = a.ForeColor
            If a.Options.UseFont Then e.CellStyle.Font = a.Font
        End Sub

        ''' <summary>Lets the handlers of RowStyle/RowCellStyle (GridView) set a cell's appearance.</summary>
        Friend Overridable Sub OnRowCellStyle(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
        End Sub

        Friend Sub InnerCellPainting(e As DataGridViewCellPaintingEventArgs)
            Dim h = RowAt(e.RowIndex), c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse h < 0 OrElse CustomDrawCellEvent Is Nothing Then Return
            Dim text = Convert.ToString(e.FormattedValue)
            Dim a As New AppearanceObject
            Dim args As New RowCellCustomDrawEventArgs(e.Graphics, e.CellBounds, a, h, c, GetRowCellValue(h, c), text)
            RaiseEvent CustomDrawCell(Me, args)
            If args.Handled Then
                e.Handled = True
            ElseIf args.DisplayText <> text OrElse a.Options.UseBackColor OrElse a.Options.UseForeColor OrElse a.TextOptions.HAlignment <> HorzAlignment.Default Then
                Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
                e.CellStyle.BackColor = If(selected, e.CellStyle.SelectionBackColor, If(a.Options.UseBackColor, a.BackColor, e.CellStyle.BackColor))
                e.PaintBackground(e.CellBounds, selected)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                    If(a.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, If(a.TextOptions.HAlignment = HorzAlignment.Far, TextFormatFlags.Right, TextFormatFlags.Left))
                TextRenderer.DrawText(e.Graphics, args.DisplayText, e.CellStyle.Font, e.CellBounds,
                                      If(selected, e.CellStyle.SelectionForeColor, If(a.Options.UseForeColor, a.ForeColor, e.CellStyle.ForeColor)), flags)
                e.Handled = True
            End If
        End Sub

        Friend Sub InnerCurrentCellChanged()
            Dim grid = Me.Grid
            If _syncing OrElse grid.CurrentCell Is Nothing Then Return
            FocusedColumn = ColumnAt(grid.CurrentCell.ColumnIndex)
            Dim h = RowAt(grid.CurrentCell.RowIndex)
            If h = _focused OrElse h = GridControl.InvalidRowHandle Then Return
            Dim old = _focused
            _focused = h
            LeaveNewRow()
            OnFocusedRowChanged(old)
        End Sub

        Friend Sub InnerSelectionChanged()
            If _syncing OrElse Not MultiSelectOn Then Return
            _selected.Clear()
            For Each r As DataGridViewRow In Grid.SelectedRows
                _selected.Add(RowAt(r.Index))
            Next
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle))
        End Sub

        Friend Overridable Sub InnerCellMouseClick(e As DataGridViewCellMouseEventArgs)
            Dim h = RowAt(e.RowIndex)
            If IsGroupRow(h) AndAlso e.Button = MouseButtons.Left Then
                Dim k = -h - 1
                SetExpanded(Function(i) i = k, Not _expanded.Contains(_groups(k).Key))
            End If
        End Sub

        ''' <summary>A click on a header sorts by that column (again: the other way).</summary>
        Friend Overridable Sub InnerHeaderClick(e As DataGridViewCellMouseEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.Button <> MouseButtons.Left OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim order = If(c.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            For Each o In Columns
                If o IsNot c AndAlso o.GroupIndex < 0 Then o.SetSortOrder(ColumnSortOrder.None)
            Next
            c.SortOrder = order
        End Sub

        Friend Sub InnerColumnWidthChanged(e As DataGridViewColumnEventArgs)
            Dim c = TryCast(e.Column.Tag, GridColumn)
            If Not _syncing AndAlso c IsNot Nothing Then c.SetWidth(e.Column.Width)
        End Sub

        Friend Sub InnerCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            If IsGroupRow(RowAt(e.RowIndex)) Then e.Cancel = True : Return
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            e.Cancel = ce.Cancel
        End Sub

        ''' <summary>The cell editor being shown; its Properties.Appearance is put on the inner editing control.</summary>
        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return If(Grid IsNot Nothing AndAlso Grid.IsCurrentCellInEditMode, _editor, Nothing)
            End Get
        End Property

        Friend Sub InnerEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            _editor = New TextEdit
            Dim ctl = e.Control
            AddHandler _editor.Properties.Appearance.Changed, Sub(s, a) _editor.Properties.Appearance.ApplyTo(ctl)
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub InnerCellValidating(e As DataGridViewCellValidatingEventArgs)
            If _syncing OrElse Not Grid.IsCurrentCellInEditMode Then Return
            Dim a As New BaseContainerValidateEditorEventArgs(e.FormattedValue)
            RaiseEvent ValidatingEditor(Me, a)
            If Not a.Valid Then
                e.Cancel = True
                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = If(a.ErrorText, "")
            Else
                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
                _edited = a.Value : _hasEdited = Not Object.Equals(a.Value, e.FormattedValue)
            End If
        End Sub

        Friend Sub InnerRowValidating(e As DataGridViewCellCancelEventArgs)
            If _syncing OrElse Not _rowModified Then Return
            Dim h = RowAt(e.RowIndex)
            Dim v As New ValidateRowEventArgs(h, GetRow(h))
            RaiseEvent ValidateRow(Me, v)
            If v.Valid Then _rowModified = False : Return
            Dim x As New InvalidRowExceptionEventArgs(v.ErrorText, h, GetRow(h))
            RaiseEvent InvalidRowException(Me, x)
            If x.ExceptionMode = ExceptionMode.Ignore Then _rowModified = False : Return
            e.Cancel = True
            If x.ExceptionMode = ExceptionMode.DisplayError Then MessageBox.Show(x.ErrorText, x.WindowCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub
#End Region

    End Class

End Namespace
