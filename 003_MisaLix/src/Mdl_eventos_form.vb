' Reorders rows inside one DevExpress GridView bound to a DataTable, using two handlers for a
' drag-and-drop behavior's events. Global_Behavior_DragOver stores the grid's computed insert type
' and action on the event args, and Global_Behavior_DragDrop reads e.InsertType to decide where
' the dragged rows go. Each handler discards any exception it raises.
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Module mdl_eventos_form

    ''' <summary>
    ''' Maps the dragged view row handles to DataRows, re-creates each row at table index N, then
    ''' focuses the row at N.
    ''' </summary>
    Public Sub Global_Behavior_DragDrop(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.DragDropEventArgs)
        Try
            Dim target = TryCast(e.Target, GridView)
            Dim source = TryCast(e.Source, GridView)
            ' Drops onto another grid, or drops with action None, return without changes.
            If e.Action = DragDropActions.None OrElse target IsNot source Then Return
            Dim DataSource As DataTable = TryCast(source.GridControl.DataSource, DataTable)
            Dim p As Point = target.GridControl.PointToClient(Cursor.Position)
            Dim info As GridHitInfo = target.CalcHitInfo(p)
            ' Dragged items arrive as view row handles, and GetDataSourceRowIndex maps each one to
            ' its table position, which can differ once the view is sorted or filtered.
            Dim DropRows As Integer() = e.GetData(Of Integer())()
            Dim rowHandle As Integer = info.RowHandle
            Dim dataSourceIndex As Integer = target.GetDataSourceRowIndex(rowHandle)
            Dim dropRowHandles As New List(Of DataRow)()
            ' DataRow references are gathered before any removal, so later index shifts cannot
            ' change which rows move.
            For Each rowIndex As Integer In DropRows
                Dim index As Integer = source.GetDataSourceRowIndex(rowIndex)
                Dim dr As DataRow = DataSource.Rows(index)
                dropRowHandles.Add(dr)
            Next
            Dim N As Integer
            ' Insert rows according to drop place and drop type
            Select Case e.InsertType
                Case DevExpress.Utils.DragDrop.InsertType.After

                    ' Example: target index 5 with last dragged row 2 gives N = 5, the place after the
                    ' target once the dragged row's removal has shifted it up by one.
                    N = If((dataSourceIndex > DropRows(DropRows.Length - 1)), dataSourceIndex, dataSourceIndex + 1)
                    ' A negative N leaves the table untouched, but N still drives the focus step
                    ' below.
                    If N < 0 Then
                        Exit Select
                    End If

                    For i As Integer = dropRowHandles.Count - 1 To 0 Step -1
                        Dim dtr_Clone As DataRow = dropRowHandles(i)

                        ' Values are copied into a new row of the same table before the original
                        ' is removed, and the copy is then inserted at N.
                        Dim dr As DataRow = DataSource.NewRow()
                        dr.ItemArray = dtr_Clone.ItemArray

                        DataSource.Rows.Remove(dtr_Clone)
                        DataSource.Rows.InsertAt(dr, N)
                    Next
                Case DevExpress.Utils.DragDrop.InsertType.Before

                    ' Example: target index 1 with first dragged row 4 gives N = 1.
                    N = If((dataSourceIndex < DropRows(0)), dataSourceIndex, dataSourceIndex - 1)
                    If N < 0 Then
                        Exit Select
                    End If

                    For i As Integer = 0 To dropRowHandles.Count - 1
                        Dim dtr_Clone As DataRow = dropRowHandles(i)

                        Dim dr As DataRow = DataSource.NewRow()
                        dr.ItemArray = dtr_Clone.ItemArray

                        DataSource.Rows.Remove(dtr_Clone)
                        DataSource.Rows.InsertAt(dr, N)
                    Next


                Case Else
                    ' Any other insert type moves nothing.
                    N = -1
            End Select

            ' select after drop 
            Dim rowHandleToSelect As Integer = target.GetRowHandle(N)
            target.FocusedRowHandle = rowHandleToSelect
            target.SelectRow(target.FocusedRowHandle)
        Catch ex As Exception

        End Try

    End Sub
    Public Sub Global_Behavior_DragOver(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.DragOverEventArgs)
        Try
            ' Grid-specific drag state, including where the insert indicator appears, is computed
            ' from the generic args.
            Dim args As DragOverGridEventArgs = DragOverGridEventArgs.GetDragOverGridEventArgs(e)

            ' Copied back onto e so that the drop event later sees this InsertType.
            e.InsertType = args.InsertType
            e.InsertIndicatorLocation = args.InsertIndicatorLocation
            e.Action = args.Action

            Cursor.Current = args.Cursor
            args.Handled = True
        Catch ex As Exception

        End Try


    End Sub

End Module
