' Connects the DRE configuration form's account-plan grids and checkboxes into a four-level
' drill-down. Selecting a row in a level's registration grid, by click or by arrow keys, reloads
' the level below it through CarregaPlanoCadastro. The linked and unlinked grids work the same way
' through CarregaPlanoContaVinculadosDre and CarregaPlanoContaNaoVinculados. Each level's checkbox
' stores its state as "1" or "0" in the shared planoConta.ValorCheck, then reloads the next level
' and saves the current level with GravaDadosDre only when checked. Delete on a linked grid
' removes a link at that grid's own level. A cell-style handler and a pivot sort handler control
' how categories and the statement appear.
Imports MisaLix.Utilitarios
Imports MySql.Data.MySqlClient
Imports GwDllEstoque

Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Plano de Contas"


    ''' <summary>
    ''' Highlights category cells whose text is outside a fixed list of fifteen descriptions with a
    ''' dark red background and white text, while listed ones keep the grid's default colours. For
    ''' example, "Vendas de Serviços" stays plain but any other description turns red.
    ''' </summary>
    Private Sub grdViewCategorias_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Try
            ' Negative handles belong to group and other special rows rather than data rows, so
            ' those rows keep their default appearance.
            If e.RowHandle < 0 Then Exit Sub

            ' Matching is exact and case-sensitive, so a description with extra spaces or
            ' different casing is painted red. The empty Then branch leaves matching cells
            ' untouched. A Nothing cell value makes ToString throw, and the empty Catch leaves
            ' that cell unstyled.
            If e.CellValue.ToString = "Custo dos Serviços Prestados" Or
               e.CellValue.ToString = "Custo das Mercadorias" Or
               e.CellValue.ToString = "Custo dos Produtos Vendidos" Or
               e.CellValue.ToString = "(-)Cortesia" Or
               e.CellValue.ToString = "(-)Comissões" Or
               e.CellValue.ToString = "(-)Descontos" Or
               e.CellValue.ToString = "Vendas de Serviços" Or
               e.CellValue.ToString = "Vendas de Mercadorias" Or
               e.CellValue.ToString = "Vendas de Produtos" Or
               e.CellValue.ToString = "Aplicações" Or
               e.CellValue.ToString = "Diferença de Caixa" Or
               e.CellValue.ToString = "Despesas Com Vendas" Or
               e.CellValue.ToString = "(+)Comissões" Or
               e.CellValue.ToString = "(+)Descontos" Or
               e.CellValue.ToString = "(-)Despesas Com Taxas" Then
            Else
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch es As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Arrow keys move the focused row without a click, so level 2 is reloaded when the key is
    ''' released to follow the newly focused level-1 row.
    ''' </summary>
    Private Sub grdControlPlano1Cadastro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano1Cadastro.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoCadastro(PlanoContaSelecao.PLANO2, False)
        End If
    End Sub

    ''' <summary>
    ''' Clicking a level-1 row shows its level-2 accounts, passing False where the checkbox path
    ''' passes True.
    ''' </summary>
    Private Sub grdControlPlano1Cadastro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano1Cadastro.Click

        CarregaPlanoCadastro(PlanoContaSelecao.PLANO2, False)

    End Sub

    ''' <summary>
    ''' Level-1 checkbox: records the state, refreshes level 2 and saves level 1 when checked.
    ''' </summary>
    Private Sub chkPlano1_CheckedChanged(sender As Object, e As EventArgs)
        Try

            Dim check As DevExpress.XtraEditors.CheckEdit
            check = CType(sender, DevExpress.XtraEditors.CheckEdit)

            ' IIf returns Object, and the state is kept as the string "1" or "0" in planoConta,
            ' which all four checkbox handlers share.
            planoConta.ValorCheck = IIf(check.Checked = True, "1", "0")

            ' The next level is reloaded on both checking and unchecking, and only the save below
            ' depends on the state.
            CarregaPlanoCadastro(PlanoContaSelecao.PLANO2, True)

            If planoConta.ValorCheck = "1" Then
                ' Saving happens only on check, so unchecking records nothing in this handler.
                GravaDadosDre(PlanoContaSelecao.PLANO1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same arrow-key follow-up as level 1, loading level 3 from the focused level-2 row.
    ''' </summary>
    Private Sub grdControlPlano2Cadastro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano2Cadastro.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoCadastro(PlanoContaSelecao.PLANO3, False)
        End If
    End Sub

    Private Sub grdControlPlano2Cadastro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano2Cadastro.Click

        CarregaPlanoCadastro(PlanoContaSelecao.PLANO3, False)

    End Sub

    ''' <summary>
    ''' Level-2 checkbox: same sequence as level 1, one level lower, reloading level 3 and saving
    ''' level 2.
    ''' </summary>
    Private Sub chkPlano2_CheckedChanged(sender As Object, e As EventArgs)
        Try

            Dim check As DevExpress.XtraEditors.CheckEdit
            check = CType(sender, DevExpress.XtraEditors.CheckEdit)
            planoConta.ValorCheck = IIf(check.Checked = True, "1", "0")

            CarregaPlanoCadastro(PlanoContaSelecao.PLANO3, True)

            If planoConta.ValorCheck = "1" Then
                GravaDadosDre(PlanoContaSelecao.PLANO2)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Level-3 checkbox: reloads level 4 and saves level 3 when checked.
    ''' </summary>
    Private Sub chkPlano3_CheckedChanged(sender As Object, e As EventArgs)
        Try

            Dim check As DevExpress.XtraEditors.CheckEdit
            check = CType(sender, DevExpress.XtraEditors.CheckEdit)
            planoConta.ValorCheck = IIf(check.Checked = True, "1", "0")

            CarregaPlanoCadastro(PlanoContaSelecao.PLANO4, True)

            If planoConta.ValorCheck = "1" Then
                GravaDadosDre(PlanoContaSelecao.PLANO3)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Level 4 is the last level, so there is nothing to reload and only the save runs when
    ''' checked.
    ''' </summary>
    Private Sub chkPlano4_CheckedChanged(sender As Object, e As EventArgs)
        Try

            Dim check As DevExpress.XtraEditors.CheckEdit
            check = CType(sender, DevExpress.XtraEditors.CheckEdit)
            planoConta.ValorCheck = IIf(check.Checked = True, "1", "0")

            If planoConta.ValorCheck = "1" Then
                GravaDadosDre(PlanoContaSelecao.PLANO4)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicking a level-3 row loads its level-4 accounts.
    ''' </summary>
    Private Sub grdControlPlano3Cadastro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano3Cadastro.Click

        CarregaPlanoCadastro(PlanoContaSelecao.PLANO4, False)

    End Sub

    Private Sub grdControlPlano3Cadastro_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano3Cadastro.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoCadastro(PlanoContaSelecao.PLANO4, False)
        End If
    End Sub

    ''' <summary>
    ''' Linked grids drive the linked view of the level below, so a level-1 linked row loads linked
    ''' accounts for level 2.
    ''' </summary>
    Private Sub grdControlPlano1Vinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano1Vinculado.Click

        CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO2)
    End Sub

    Private Sub grdControlPlano1Vinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano1Vinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO2)
        End If
    End Sub

    ''' <summary>
    ''' A level-2 linked row loads linked accounts for level 3.
    ''' </summary>
    Private Sub grdControlPlano2Vinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano2Vinculado.Click

        CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO3)
    End Sub

    Private Sub grdControlPlano2Vinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano2Vinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO3)
        End If

    End Sub

    ''' <summary>
    ''' A level-3 linked row loads linked accounts for level 4.
    ''' </summary>
    Private Sub grdControlPlano3Vinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano3Vinculado.Click

        CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO4)
    End Sub

    Private Sub grdControlPlano3Vinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano3Vinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaVinculadosDre(PlanoContaSelecao.PLANO4)
        End If
    End Sub

    ''' <summary>
    ''' Unlinked grids mirror the linked ones and load unlinked accounts for the next level.
    ''' </summary>
    Private Sub grdControlPlano1NaoVinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano1NaoVinculado.Click

        CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO2)
    End Sub

    Private Sub grdControlPlano1NaoVinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano1NaoVinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO2)
        End If

    End Sub

    Private Sub grdControlPlano2NaoVinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano2NaoVinculado.Click

        CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO3)
    End Sub

    Private Sub grdControlPlano2NaoVinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano2NaoVinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO3)
        End If

    End Sub

    Private Sub grdControlPlano3NaoVinculado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPlano3NaoVinculado.Click

        CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO4)
    End Sub

    Private Sub grdControlPlano3NaoVinculado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano3NaoVinculado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaPlanoContaNaoVinculados(PlanoContaSelecao.PLANO4)
        End If

    End Sub

    ''' <summary>
    ''' Delete acts on the grid's own level, unlike the click handlers, which pass the next level.
    ''' </summary>
    Private Sub grdControlPlano1Vinculado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano1Vinculado.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirPlanoVinculado(PlanoContaSelecao.PLANO1)
        End If
    End Sub

    Private Sub grdControlPlano2Vinculado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano2Vinculado.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirPlanoVinculado(PlanoContaSelecao.PLANO2)
        End If
    End Sub

    Private Sub grdControlPlano3Vinculado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano3Vinculado.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirPlanoVinculado(PlanoContaSelecao.PLANO3)
        End If
    End Sub

    ''' <summary>
    ''' Level 4's linked grid handles only Delete here, because it drives no deeper level in this
    ''' code.
    ''' </summary>
    Private Sub grdControlPlano4Vinculado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPlano4Vinculado.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirPlanoVinculado(PlanoContaSelecao.PLANO4)
        End If
    End Sub

    ''' <summary>
    ''' The toolbar buttons delegate to Voltar and VisualizarDre.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Voltar()
    End Sub

    Private Sub btnVisualizar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        VisualizarDre()
    End Sub

    ''' <summary>
    ''' Orders statement lines by the "Contador" column of the source rows instead of by
    ''' description text. Handled is set only for the description field, so other fields keep
    ''' the default sort.
    ''' </summary>
    Private Sub pgcDre_CustomFieldSort(sender As Object, e As DevExpress.XtraPivotGrid.PivotGridCustomFieldSortEventArgs)
        Try
            If e.Field.FieldName = "Descrição" Then
                e.Handled = True
                ' Contador is read from the underlying data-source rows, so it need not be a pivot
                ' field itself.
                Dim plano1 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex1, "Contador")
                Dim plano2 As Object = e.GetListSourceColumnValue(e.ListSourceRowIndex2, "Contador")

                ' Comparer.Default uses the values' IComparable, so numeric Contador values sort
                ' numerically: 3 against 7 gives a negative result and the line with 3 comes
                ' first. A Nothing value sorts before any other value. Values of incompatible
                ' types throw into the empty Catch.
                e.Result = System.Collections.Comparer.[Default].Compare(plano1, plano2)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
