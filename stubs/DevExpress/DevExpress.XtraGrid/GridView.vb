' Stand-in for DevExpress (XtraGrid library): GridView (rows and columns with headers, footer, groups), its options and events.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum GridMenuType
        User
        Summary
        Column
        Group
        Row
    End Enum

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowHorizontalLines As DefaultBoolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean
        Public Property AutoExpandAllGroups As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
        Public Property ShowAutoFilterRowItem As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property AllowExpandEmptyDetails As Boolean
        Public Property AllowZoomDetail As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property ExpandAllDetails As Boolean
        Public Property ExpandAllGroups As Boolean = True
        Public Property PrintDetails As Boolean
        Public Property PrintFooter As Boolean = True
        Public Property UsePrintStyles As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowMultiSelectInCheckedFilterPopup As Boolean = True
    End Class

    ''' <summary>The appearances of a view's elements; enumerating gives each of them.</summary>
    Public Class GridViewAppearances
        Implements IEnumerable
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
        Public ReadOnly Property Lines As New AppearanceObject
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetType(GridViewAppearances).GetProperties().Select(Function(p) p.GetValue(Me)).GetEnumerator()
        End Function
    End Class

    Public Class OptionsLayoutColumns
        Public Property StoreAllOptions As Boolean
    End Class

    Public Class OptionsLayoutGrid
        Inherits OptionsLayoutBase
        Public ReadOnly Property Columns As New OptionsLayoutColumns
    End Class

    ''' <summary>Rows under column headers; group rows for grouped columns; a footer with the columns' summaries.</summary>
    Public Class GridView
        Inherits ColumnView
        Private _scroll As Scrolling.ScrollInfo
        Public Event RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        Public Event RowStyle(sender As Object, e As RowStyleEventArgs)
        Public Event RowClick(sender As Object, e As RowClickEventArgs)
        Public Event RowCellClick(sender As Object, e As RowCellClickEventArgs)
        Public Event PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        Public Event CustomDrawFooterCell(sender As Object, e As FooterCellCustomDrawEventArgs)

        Public Sub New()
            GroupSummary = New GridGroupSummaryItemCollection(Me)
        End Sub

        Public Sub New(grid As GridControl)
            Me.New()
            GridControl = grid
        End Sub

        Protected Overrides ReadOnly Property ViewName As String
            Get
                Return "GridView"
            End Get
        End Property

        Protected Overridable Function CreateScrollInfo() As Scrolling.ScrollInfo
            Return New Scrolling.ScrollInfo(Me)
        End Function

        Friend Overrides Sub OnGridChanged()
            If _scroll Is Nothing Then _scroll = CreateScrollInfo()
            MyBase.OnGridChanged()
        End Sub

        Friend Overrides Function CreateViewInfo() As Base.ViewInfo.BaseViewInfo
            Return New GridViewInfo(Me)
        End Function

        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewAppearances
        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
        Public ReadOnly Property GroupSummarySortInfo As New GroupSummarySortInfoCollection
        Public Property GroupPanelText As String = ""
        Public Property RowHeight As Integer = -1
        Public Property GroupRowHeight As Integer = -1
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property ShowButtonMode As ShowButtonModeEnum

        Public ReadOnly Property FilterPanelText As String
            Get
                Return FindText
            End Get
        End Property

        ''' <summary>Number of grids that show this view: 1 while its GridControl shows it, else 0.</summary>
        Public ReadOnly Property LinkCount As Integer
            Get
                Return If(IsShown, 1, 0)
            End Get
        End Property

        ''' <summary>The master row of a detail view; views here are never details.</summary>
        Public ReadOnly Property SourceRowHandle As Integer
            Get
                Return GridControl.InvalidRowHandle
            End Get
        End Property

        Public Sub BeginSort()
            BeginUpdate()
        End Sub

        Public Sub EndSort()
            EndUpdate()
        End Sub

        Friend Overrides ReadOnly Property MultiSelectOn As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property

        Friend Overrides ReadOnly Property Editable As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property

        Friend Overrides ReadOnly Property FooterShown As Boolean
            Get
                Return OptionsView.ShowFooter
            End Get
        End Property

        Friend Overrides Sub ApplyOptions(grid As DataGridView)
            MyBase.ApplyOptions(grid)
            Dim o = OptionsView
            grid.RowHeadersVisible = o.ShowIndicator
            grid.ColumnHeadersVisible = o.ShowColumnHeaders
            grid.AutoSizeColumnsMode = If(o.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            grid.AutoSizeRowsMode = If(o.RowAutoHeight, DataGridViewAutoSizeRowsMode.DisplayedCells, DataGridViewAutoSizeRowsMode.None)
            grid.ScrollBars = If(HorzScrollVisibility = ScrollVisibility.Never, ScrollBars.Vertical, ScrollBars.Both)
            If Appearance.Row.Options.UseFont Then grid.DefaultCellStyle.Font = Appearance.Row.Font
            If Appearance.HeaderPanel.Options.UseFont Then grid.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
            ' Rows and headers are never lower than their font's text (Mono draws no text taller than its cell).
            grid.RowTemplate.Height = Math.Max(If(RowHeight > 0, RowHeight, 22), If(grid.DefaultCellStyle.Font, grid.Font).Height + 6)
            grid.ColumnHeadersHeight = Math.Max(23, If(grid.ColumnHeadersDefaultCellStyle.Font, grid.Font).Height + 6)
            If o.EnableAppearanceEvenRow AndAlso Appearance.EvenRow.Options.UseBackColor Then grid.AlternatingRowsDefaultCellStyle.BackColor = Appearance.EvenRow.BackColor
            If Appearance.FocusedRow.Options.UseBackColor Then grid.DefaultCellStyle.SelectionBackColor = Appearance.FocusedRow.BackColor
            If Appearance.FocusedRow.Options.UseForeColor Then grid.DefaultCellStyle.SelectionForeColor = Appearance.FocusedRow.ForeColor
            Dim lines = Math.Max(1, Columns.Max(Function(c) CType(c.Summary.Count, Integer?)).GetValueOrDefault())
            GridControl.Footer.Height = 4 + lines * (grid.Font.Height + 4)
            If Appearance.FooterPanel.Options.UseFont Then GridControl.Footer.Font = Appearance.FooterPanel.Font
        End Sub

        Friend Overrides Sub OnRowCellStyle(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(rowHandle, appearance))
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column), appearance))
        End Sub

        Friend Overrides Sub OnCustomDrawFooterCell(e As FooterCellCustomDrawEventArgs)
            RaiseEvent CustomDrawFooterCell(Me, e)
        End Sub

        Friend Overrides Sub InnerCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.InnerCellMouseClick(e)
            Dim h = GetVisibleRowHandle(e.RowIndex)
            Dim col = If(e.ColumnIndex >= 0, TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn), Nothing)
            Dim m As New MouseEventArgs(e.Button, e.Clicks, e.X, e.Y, 0)
            If e.Button = MouseButtons.Right Then ShowMenu(GridMenuType.Row, New Menu.GridViewMenu(Me))
            If col IsNot Nothing Then RaiseEvent RowCellClick(Me, New RowCellClickEventArgs(m, h, col, GetRowCellValue(h, col)))
            RaiseEvent RowClick(Me, New RowClickEventArgs(m, h))
        End Sub

        Friend Overrides Sub InnerHeaderClick(e As DataGridViewCellMouseEventArgs)
            If e.Button = MouseButtons.Right Then
                Dim col = If(e.ColumnIndex >= 0, TryCast(GridControl.Inner.Columns(e.ColumnIndex).Tag, GridColumn), Nothing)
                ShowMenu(GridMenuType.Column, New Menu.GridViewColumnMenu(Me, col))
            Else
                MyBase.InnerHeaderClick(e)
            End If
        End Sub

        ''' <summary>Lets PopupMenuShowing fill (or forbid) the menu, then shows it where the mouse is.</summary>
        Private Sub ShowMenu(type As GridMenuType, menu As Menu.GridViewMenu)
            Dim pt = GridControl.Inner.PointToClient(Control.MousePosition)
            Dim e As New PopupMenuShowingEventArgs(type, menu, CalcHitInfo(pt))
            RaiseEvent PopupMenuShowing(Me, e)
            If e.Allow AndAlso e.Menu IsNot Nothing AndAlso e.Menu.Items.Count > 0 Then e.Menu.ShowPopup(GridControl.Inner, pt)
        End Sub

        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim hi As New GridHitInfo With {.HitPoint = pt}
            Dim grid = Me.Grid
            If grid Is Nothing Then Return hi
            Dim t = grid.HitTest(pt.X, pt.Y)
            If t.ColumnIndex >= 0 Then hi.Column = TryCast(grid.Columns(t.ColumnIndex).Tag, GridColumn)
            If t.Type = DataGridViewHitTestType.Cell OrElse t.Type = DataGridViewHitTestType.RowHeader Then hi.RowHandle = GetVisibleRowHandle(t.RowIndex)
            hi.InRowCell = t.Type = DataGridViewHitTestType.Cell
            hi.InColumn = t.Type = DataGridViewHitTestType.ColumnHeader
            Return hi
        End Function

        Public Sub ExpandAllGroups()
            SetExpanded(Function(k) True, True)
        End Sub

        Public Sub CollapseAllGroups()
            SetExpanded(Function(k) True, False)
        End Sub

        Public Sub ExpandGroupLevel(level As Integer)
            SetExpanded(Function(k) GroupLevel(k) = level, True)
        End Sub

        Public Sub CollapseGroupLevel(level As Integer)
            SetExpanded(Function(k) GroupLevel(k) = level, False)
        End Sub

        Public Sub ExpandGroupRow(rowHandle As Integer)
            If IsGroupRow(rowHandle) Then SetExpanded(Function(k) k = -rowHandle - 1, True)
        End Sub

        ''' <summary>Details are not shown, so there is nothing to collapse or expand.</summary>
        Public Sub CollapseAllDetails()
        End Sub

        Public Sub SetMasterRowExpanded(rowHandle As Integer, expanded As Boolean)
        End Sub

        Public Sub BestFitColumns()
            Dim grid = Me.Grid
            If grid Is Nothing Then Return
            DisplayPendingNow() ' the columns and rows to measure
            For Each c In VisibleColumns
                c.BestFit()
            Next
        End Sub

        ''' <summary>Lets the user choose the shown columns.</summary>
        Public Sub ColumnsCustomization()
            Using f As New Form With {.Text = "Customization", .Size = New Size(220, 320), .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.SizableToolWindow}
                Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
                For Each c In Columns
                    list.Items.Add(c.GetCaption(), c.Visible)
                Next
                AddHandler list.ItemCheck, Sub(s, e) Columns(e.Index).Visible = e.NewValue = CheckState.Checked
                f.Controls.Add(list)
                f.ShowDialog(GridControl)
            End Using
        End Sub

        Public Sub ShowCustomization()
            ColumnsCustomization()
        End Sub

        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid

        Public Sub SaveLayoutToXml(path As String)
            Using s = File.Create(path)
                SaveLayoutToStream(s)
            End Using
        End Sub

        Public Sub RestoreLayoutFromXml(path As String)
            Using s = File.OpenRead(path)
                RestoreLayoutFromStream(s)
            End Using
        End Sub

        ''' <summary>Writes each column's place, width, sort and group as XML.</summary>
        Public Sub SaveLayoutToStream(stream As Stream, Optional options As OptionsLayoutBase = Nothing)
            Dim x As New XElement("Layout", Columns.Select(Function(c) New XElement("Column",
                New XAttribute("Name", c.Name), New XAttribute("FieldName", c.FieldName), New XAttribute("VisibleIndex", If(c.Visible, c.VisibleIndex, -1)),
                New XAttribute("Width", c.Width), New XAttribute("SortOrder", c.SortOrder), New XAttribute("SortIndex", c.SortIndex), New XAttribute("GroupIndex", c.GroupIndex))))
            x.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream, Optional options As OptionsLayoutBase = Nothing)
            BeginUpdate()
            For Each e In XElement.Load(stream).Elements("Column")
                Dim c = If(Columns.ColumnByName(e.@Name), Columns.ColumnByFieldName(e.@FieldName))
                If c Is Nothing Then Continue For
                c.VisibleIndex = CInt(e.@VisibleIndex)
                c.Width = CInt(e.@Width)
                c.SetSortOrder(CType([Enum].Parse(GetType(ColumnSortOrder), e.@SortOrder), ColumnSortOrder))
                c.SortIndex = CInt(e.@SortIndex)
                c.GroupIndex = CInt(e.@GroupIndex)
            Next
            EndUpdate()
        End Sub

        Public Sub ExportToCsv(path As String)
            File.WriteAllLines(path, ExportRows().Select(Function(r) String.Join(",", r.Select(Function(v) """" & Convert.ToString(v).Replace("""", """""") & """"))))
        End Sub

        ''' <summary>Writes the shown columns of the data rows as an Excel 2003 XML workbook.</summary>
        Public Sub ExportToExcelOld(path As String)
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim x As New XElement(ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", ss),
                New XElement(ss + "Worksheet", New XAttribute(ss + "Name", "Sheet1"), New XElement(ss + "Table",
                    ExportRows().Select(Function(r) New XElement(ss + "Row", r.Select(Function(v) New XElement(ss + "Cell",
                        New XElement(ss + "Data", New XAttribute(ss + "Type", If(IsNumber(v), "Number", "String")), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))))))
            x.Save(path)
        End Sub

        ''' <summary>Writes the shown columns of the data rows as an .xlsx workbook.</summary>
        Public Sub ExportToXlsx(path As String)
            Dim m As XNamespace = "http://schemas.openxmlformats.org/spreadsheetml/2006/main"
            Dim r As XNamespace = "http://schemas.openxmlformats.org/officeDocument/2006/relationships"
            Dim pr As XNamespace = "http://schemas.openxmlformats.org/package/2006/relationships"
            Dim ct As XNamespace = "http://schemas.openxmlformats.org/package/2006/content-types"
            Dim rel = Function(id As String, type As String, target As String) New XElement(pr + "Relationship", New XAttribute("Id", id), New XAttribute("Type", "http://schemas.openxmlformats.org/officeDocument/2006/relationships/" & type), New XAttribute("Target", target))
            Dim parts As New Dictionary(Of String, XElement) From {
                {"[Content_Types].xml", New XElement(ct + "Types",
                    New XElement(ct + "Default", New XAttribute("Extension", "rels"), New XAttribute("ContentType", "application/vnd.openxmlformats-package.relationships+xml")),
                    New XElement(ct + "Default", New XAttribute("Extension", "xml"), New XAttribute("ContentType", "application/xml")),
                    New XElement(ct + "Override", New XAttribute("PartName", "/xl/workbook.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml")),
                    New XElement(ct + "Override", New XAttribute("PartName", "/xl/worksheets/sheet1.xml"), New XAttribute("ContentType", "application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml")))},
                {"_rels/.rels", New XElement(pr + "Relationships", rel("rId1", "officeDocument", "xl/workbook.xml"))},
                {"xl/_rels/workbook.xml.rels", New XElement(pr + "Relationships", rel("rId1", "worksheet", "worksheets/sheet1.xml"))},
                {"xl/workbook.xml", New XElement(m + "workbook", New XAttribute(XNamespace.Xmlns + "r", r),
                    New XElement(m + "sheets", New XElement(m + "sheet", New XAttribute("name", "Sheet1"), New XAttribute("sheetId", 1), New XAttribute(r + "id", "rId1"))))},
                {"xl/worksheets/sheet1.xml", New XElement(m + "worksheet", New XElement(m + "sheetData",
                    ExportRows().Select(Function(row) New XElement(m + "row", row.Select(Function(v) XlsxCell(m, v))))))}}
            If File.Exists(path) Then File.Delete(path)
            Using zip As New Compression.ZipArchive(File.Create(path), Compression.ZipArchiveMode.Create)
                For Each p In parts
                    Using s = zip.CreateEntry(p.Key).Open()
                        p.Value.Save(s)
                    End Using
                Next
            End Using
        End Sub

        Private Shared Function XlsxCell(m As XNamespace, v As Object) As XElement
            If IsNumber(v) Then Return New XElement(m + "c", New XElement(m + "v", Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
            Return New XElement(m + "c", New XAttribute("t", "inlineStr"), New XElement(m + "is", New XElement(m + "t", Convert.ToString(v))))
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short
        End Function

        ''' <summary>The captions of the shown columns, then one line of values per data row.</summary>
        Private Function ExportRows() As List(Of Object())
            Dim cols = VisibleColumns
            Dim rows As New List(Of Object()) From {cols.Select(Function(c) CObj(c.GetCaption())).ToArray()}
            For h = 0 To DataRowCount - 1
                Dim r = h
                rows.Add(cols.Select(Function(c) If(IsNumber(GetRowCellValue(r, c)), GetRowCellValue(r, c), GetRowCellDisplayText(r, c))).ToArray())
            Next
            Return rows
        End Function
    End Class

    Public Class GroupSummarySortInfoCollection
        Inherits ObjectModel.Collection(Of Object)
        Public Overloads Sub Add(summaryItem As GridGroupSummaryItem, sortOrder As ColumnSortOrder, groupColumn As GridColumn)
            Add(New Object() {summaryItem, sortOrder, groupColumn})
        End Sub
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class RowCellStyleEventArgs
        Inherits RowStyleEventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            MyBase.New(rowHandle, appearance)
            Me.Column = column : Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
    End Class

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public Property Handled As Boolean
    End Class

    Public Class RowCellClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer, column As GridColumn, cellValue As Object)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Public Sub New(menuType As GridMenuType, menu As Menu.GridViewMenu, hitInfo As GridHitInfo)
            Me.MenuType = menuType : Me.Menu = menu : Me.HitInfo = hitInfo
        End Sub
        Public ReadOnly Property MenuType As GridMenuType
        Public Property Menu As Menu.GridViewMenu
        Public ReadOnly Property HitInfo As GridHitInfo
        Public Property Allow As Boolean = True
    End Class

    Public Class FooterCellInfoArgs
        Public Property DisplayText As String
        Public Property Value As Object
    End Class

    Public Class FooterCellCustomDrawEventArgs
        Inherits CustomDrawEventArgs
        Public Sub New(graphics As Graphics, bounds As Rectangle, column As GridColumn, displayText As String, value As Object)
            MyBase.New(graphics, bounds, New AppearanceObject)
            Me.Column = column
            Info = New FooterCellInfoArgs With {.DisplayText = displayText, .Value = value}
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Info As FooterCellInfoArgs
    End Class


    ''' <summary>A drag over a grid view: the generic drag arguments as the grid places the drop.</summary>
    Public Class DragOverGridEventArgs
        Inherits DevExpress.Utils.DragDrop.DragOverEventArgs
        Private Sub New(e As DevExpress.Utils.DragDrop.DragOverEventArgs)
            MyBase.New(e.Source, e.Target, e.Data, e.Action)
            InsertType = e.InsertType
            InsertIndicatorLocation = e.InsertIndicatorLocation
            Cursor = If(e.Cursor, Cursors.Default)
        End Sub
        Public Shared Function GetDragOverGridEventArgs(e As DevExpress.Utils.DragDrop.DragOverEventArgs) As DragOverGridEventArgs
            Return New DragOverGridEventArgs(e)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridViewInfo
        Inherits Base.ViewInfo.BaseViewInfo
        Public Sub New(view As GridView)
            MyBase.New(view)
        End Sub
    End Class

    Public Class GridHitInfo
        Public Property HitPoint As Point
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InRowCell As Boolean
        Public Property InColumn As Boolean
        Public ReadOnly Property InRow As Boolean
            Get
                Return RowHandle <> GridControl.InvalidRowHandle
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Menu

    ''' <summary>The menu a view shows on a right click (its items are the code's to fill).</summary>
    Public Class GridViewMenu
        Inherits Utils.Menu.DXPopupMenu
        Public Sub New(view As Views.Grid.GridView)
            Me.View = view
        End Sub
        Public ReadOnly Property View As Views.Grid.GridView
    End Class

    Public Class GridViewColumnMenu
        Inherits GridViewMenu
        Public Sub New(view As Views.Grid.GridView, column As GridColumn)
            MyBase.New(view)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridColumn
    End Class

End Namespace
