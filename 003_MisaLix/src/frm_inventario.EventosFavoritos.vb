' Keyboard and edit handlers for the inventory form. Arrow and page keys in the favourites grid
' reload the selected favourite, and Delete removes a favourite or a favourite product. Enter in
' the quantity or observation boxes saves the entry. Key-press filters limit quantity typing to
' whole numbers or decimals, depending on whether the product's unit is fractional. A cell-style
' handler tints the editable grid columns.
Imports System
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"

#End Region

#Region "Atalhos"

    ''' <summary>
    ''' Runs on key release, after the grid has moved its focus, so CarregaFavorito reads the newly
    ''' focused favourite rather than the previous one.
    ''' </summary>
    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs)
        Try

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaFavorito()
            End If

            If e.KeyCode = Keys.Delete Then
                ExcluirFavorito(False)
            End If

        Catch ex As Exception
            ' Errors are passed to GravaErroGeral with the exception, so key handling never raises
            ' out of the grid.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub grdControlProdutosFavoritos_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlProdutosFavoritos.KeyUp
        Try


            If e.KeyCode = Keys.Delete Then
                ExcluirProdutoFavorito()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtObservacaoProduto_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                Gravar(False)
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one logs only the error number and description, with
            ' no exception object.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnReemprimirInventarioCompras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ImprimirFinalizarInventario(False)
    End Sub

    Private Sub txtQtdVenda_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try

            ' ProdutoFracionadoVenda decides the filter. Each helper returns the character to
            ' keep, and that value replaces the typed one.
            If ProdutoFracionadoVenda = False Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub txtQtdCompra_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdCompra.EditValueChanged
        CalculaQtdTotal()
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        ' Any non-numeric text clears the product fields, for example "12A" or an emptied box,
        ' because IsNumeric("") is False.
        If IsNumeric(txtCodigoProduto.Text) = False Then
            LimpaCamposProduto()
        End If
    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Gravar(False)
        End If
    End Sub

    Private Sub txtQtdVendaObs_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try

            ' Both guards stop the filter when the grid is empty or has no focused data row, since
            ' the unit column below must be read from that row.
            If grdViewInventario.RowCount <= 0 Then
                Exit Sub
            End If

            Dim DrowDataGridView As DataRow = grdViewInventario.GetFocusedDataRow
            If IsNothing(DrowDataGridView) Then
                Exit Sub
            End If

            ' The sender is cast to a TextEdit, so this local refers to the editor being typed in,
            ' not the form's txtQtdVenda box.
            Dim txtQtdVenda As DevExpress.XtraEditors.TextEdit = sender

            ' The sale unit of the focused row picks the filter. If ProdutoEFracionado accepts
            ' that unit, decimals may be typed; otherwise only digits are allowed.
            If ProdutoEFracionado(DrowDataGridView("Unid. Venda").ToString) Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQtdCompraObj_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try

            If grdViewInventario.RowCount <= 0 Then
                Exit Sub
            End If

            Dim DrowDataGridView As DataRow = grdViewInventario.GetFocusedDataRow
            If IsNothing(DrowDataGridView) Then
                Exit Sub
            End If

            Dim txtQtdVenda As DevExpress.XtraEditors.TextEdit = sender

            ' Same filter as the sale handler, but it reads the purchase unit ("Unid. Compra")
            ' instead.
            If ProdutoEFracionado(DrowDataGridView("Unid. Compra").ToString) Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdViewInventario_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewInventario.RowCellStyle
        Try

            If grdViewInventario.RowCount <= 0 Then
                Exit Sub
            End If

            ' Negative handles are non-data rows, such as group rows, and are left unstyled.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            ' Only the three user-editable columns are highlighted, with black text on light
            ' yellow.
            If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Or e.Column.FieldName = "Obs. Produto" Then
                e.Appearance.BackColor = Color.LightYellow
                e.Appearance.ForeColor = Color.Black
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
