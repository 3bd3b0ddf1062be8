Imports DevExpress.XtraGrid.Views.Grid

Module MdlEstoqueAgrupamento

    ''' <summary>
    ''' Groups a stock screen's product list as chosen: 0 list, 1 group, 2 subgroup, 3 group and
    ''' subgroup (the Grupo and SubGrupo columns).
    ''' </summary>
    Public Sub AgrupaGrupoSubGrupo(ByVal view As GridView, ByVal opcao As Integer)
        Try
            If view.Columns.Count = 0 Then Exit Sub
            view.ClearGrouping()
            Select Case opcao
                Case 1
                    view.Columns("Grupo").GroupIndex = 0
                Case 2
                    view.Columns("SubGrupo").GroupIndex = 0
                Case 3
                    view.Columns("Grupo").GroupIndex = 0
                    view.Columns("SubGrupo").GroupIndex = 1
            End Select
            view.ExpandAllGroups()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Module
