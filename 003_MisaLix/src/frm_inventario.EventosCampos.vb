' These are the event handlers of the inventory form. They route keystrokes, clicks and grid edits
' to the form's loading, saving and search routines. The pending-inventories list drives the rest:
' a click or arrow key shows the products of the focused inventory, while a double-click or Enter
' opens it in the main form. The number of the inventory open in the form is kept in
' lblNumeroCadastroInventario.Text and used to reload the product grid after each change. The
' shared Inventario object carries edited quantities to storage. Most handlers trap exceptions and
' send Err.Number and Err.Description to GravaErroGeral.
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Inicializações"
#End Region

#Region "Validações dos campos"


    ''' <summary>
    ''' The typed character is replaced by whatever SomenteNumeros returns for this event, so that
    ''' filter alone decides which keystroke reaches the box.
    ''' </summary>
    Private Sub txtCodigoSetorEstoque_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigoSetorEstoque.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            ' Inside a Catch block, VB fills the Err object from the caught exception, so
            ' Err.Number and Err.Description describe ex. Nothing is passed where later handlers
            ' pass ex.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCodigoOperador_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigoOperador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnAdicionarProdutoInventario_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoInventario.Click
        ' There is no Try here, so any exception raised inside Gravar is not caught by this
        ' handler.
        Gravar(False)
    End Sub

    Private Sub grdControlListaInventarioPendentes_Click(sender As Object, e As EventArgs) Handles grdControlListaInventarioPendentes.Click
        Try
            ' The RowCount guard keeps an empty list from triggering a load with no focused row. A
            ' single click only refreshes the products grid for the focused inventory.
            If grdViewListaInventarioPendentes.RowCount > 0 Then
                CarregaInformacoesGrdProdutosInventarioSelecionado()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click loads the whole inventory into the editing form, not just the products grid.
    ''' </summary>
    Private Sub grdControlListaInventarioPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlListaInventarioPendentes.DoubleClick
        Try
            If grdViewListaInventarioPendentes.RowCount > 0 Then
                CarregaInformacoesFormInventario()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlListaInventarioPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlListaInventarioPendentes.KeyDown
        Try
            ' Deletion needs a focused data row whose "Nº de Inventário" is numeric. A row without
            ' one is ignored and no prompt appears.
            If e.KeyCode = Keys.Delete Then
                If grdViewListaInventarioPendentes.RowCount > 0 Then
                    Dim currentRow As DataRow = grdViewListaInventarioPendentes.GetFocusedDataRow()
                    If Not IsNothing(currentRow) Then
                        If IsNumeric(currentRow.Item("Nº de Inventário").ToString) Then
                            ' DefaultButton2 makes "No" the default, so an accidental Enter does
                            ' not delete the inventory.
                            Dim Msg = MsgBox("Deseja realmente excluir o inventário Nº: " & currentRow.Item("Nº de Inventário").ToString & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw")
                            If Msg = MsgBoxResult.Yes Then
                                InventarioExcluir(currentRow.Item("Nº de Inventário").ToString)
                                MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
                                ' After the delete, the pending list is reloaded, the products
                                ' grid is emptied because its inventory no longer exists, and the
                                ' user is sent back to the entry tab with focus on the
                                ' stock-sector code.
                                CarregaInformacoesGrdListaInventarioPendentes()
                                grdControlProdutosInventarioSelecionado.DataSource = Nothing
                                tabControlInventario.SelectedTabPage = abaInventario
                                txtCodigoSetorEstoque.Focus()
                            End If
                        End If
                    End If
                End If
            End If
            ' Enter is checked separately from Delete and opens the focused inventory, like a
            ' double-click does.
            If e.KeyCode = Keys.Enter Then
                CarregaInformacoesFormInventario()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlListaInventarioPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlListaInventarioPendentes.KeyUp
        Try
            ' This runs on KeyUp, after the grid has moved focus, so the products grid is
            ' refreshed for the newly focused row. Mouse selection is handled by the Click
            ' handler.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacoesGrdProdutosInventarioSelecionado()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            ' F2 opens the product search form instead of needing a typed code.
            If (e.KeyCode = Keys.F2) Then
                AbreFormProcuraProduto()
            End If
            If (e.KeyCode = Keys.Enter) Then
                ' Only numeric text is searched. For example, "123" calls PesquisaProduto("123"),
                ' while "12a" or an empty box clears the product fields.
                If IsNumeric(txtCodigoProduto.Text) Then
                    PesquisaProduto(txtCodigoProduto.Text)
                Else
                    LimpaCamposProduto()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub rdgTipoUnidade_SelectedIndexChanged(sender As Object, e As EventArgs)
        SelecionaTipoUnidade()
    End Sub

    Private Sub grdControlInventario_Click(sender As Object, e As EventArgs) Handles grdControlInventario.Click
        Try
            SelecionaLinhaInventario()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' EditValueChanged fires on every change to the value, so the sector lookup runs again as each
    ''' digit is typed.
    ''' </summary>
    Private Sub txtCodigoSetorEstoque_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoSetorEstoque.EditValueChanged
        ConsultaSetorEstoque()
    End Sub

    Private Sub grdControlInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlInventario.KeyDown

        Try

            ' Deleting a product needs a numeric "Código". The row is removed by its "Id", and the
            ' grid is then reloaded for the inventory number in the label. Inventario must already
            ' exist here, because this path does not create it.
            If e.KeyCode = Keys.Delete Then
                If grdViewInventario.RowCount > 0 Then
                    Dim currentRow As DataRow = grdViewInventario.GetFocusedDataRow()
                    If Not IsNothing(currentRow) Then
                        If IsNumeric(currentRow.Item("Código").ToString) Then
                            Dim Msg = MsgBox("Deseja realmente excluir o produto?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw")
                            If Msg = MsgBoxResult.Yes Then
                                Inventario.InventarioProdutoExcluir(CDbl(currentRow.Item("Id").ToString))
                                CarregaInformacoesGrdInventario(CDbl(lblNumeroCadastroInventario.Text))
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to lblNumeroCadastroInventario and filters that
    ''' control's keystrokes in the same way as the other code boxes.
    ''' </summary>
    Private Sub txtNumeroInventario_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles lblNumeroCadastroInventario.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeEstoqueContada_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        Try
            ' When ProdutoFracionadoCompra is False, only the SomenteNumeros filter applies.
            ' Otherwise ValidaValorMonetarioDigitacao also receives the text already typed, so it
            ' can judge the new key against it.
            If ProdutoFracionadoCompra = False Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. It decides whether the unit is fractional from
    ''' lblUndCompra.Text, yet it checks the keystroke against txtQtdCompra.Text.
    ''' </summary>
    Private Sub txtQuantidadeEstoqueAtual_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try
            If ProdutoEFracionado(lblUndCompra.Text) = False Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDescricaoSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoSetorEstoque.KeyDown
        Try
            ' F2 in the sector description opens the same stock search as btnPesquisaEstoque.
            If (e.KeyCode = Keys.F2) Then
                PesquisaEstoque()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so Enter selects a row only if the handler is attached
    ''' elsewhere.
    ''' </summary>
    Private Sub grdControlInventario_KeyUp(sender As Object, e As KeyEventArgs)
        Try
            If (e.KeyCode = Keys.Enter) Then
                SelecionaLinhaInventario()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Métodos - Inventario"

    ''' <summary>
    ''' Only edits to the purchase quantity, sale quantity or observation are saved. Writing "Total"
    ''' below raises this event again, but that column is outside the filter, so the handler does
    ''' not loop.
    ''' </summary>
    Private Sub grdViewInventario_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewInventario.CellValueChanged
        Try
            If grdViewInventario.RowCount > 0 Then
                If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Or e.Column.FieldName = "Obs. Produto" Then
                    Dim currentRow As DataRow = grdViewInventario.GetFocusedDataRow()
                    If Not IsNothing(currentRow) Then
                        ' Inventario is created on first use, so an edit works even before any
                        ' other routine has built it.
                        If IsNothing(Inventario) Then
                            Inventario = New cls_inventario
                        End If
                        Dim Observacao As String = currentRow.Item("Obs. Produto").ToString
                        ' CDec of an empty cell's text throws an exception. The Catch logs it, and
                        ' nothing is saved for that edit.
                        Dim Qtd_compra As Decimal = CDec(currentRow.Item("Qtd. Compra").ToString)
                        Dim Qtd_venda As Decimal = CDec(currentRow.Item("Qtd. Venda").ToString)
                        Dim Fator As Decimal = CDec(currentRow.Item("Fator").ToString)
                        Dim QtdTotalVenda As Decimal = 0
                        ' The total is expressed in sale units: sale quantity + purchase quantity
                        ' × factor. For example, 2 purchase units with factor 12 plus 5 sale units
                        ' give 5 + 24 = 29.
                        QtdTotalVenda = Qtd_venda + (Qtd_compra * Fator)
                        Inventario.DadosOperacional.numero_inventario = CInt(lblNumeroCadastroInventario.Text)
                        Inventario.DadosOperacional.idlojaCadastro = CInt(Idloja)
                        Inventario.Produto.codigo_produto = CDbl(currentRow.Item("Código").ToString)
                        Inventario.Produto.contada_compra = Qtd_compra
                        Inventario.Produto.observacao_produto = Observacao
                        Inventario.Produto.contada_venda = Qtd_venda
                        Inventario.Produto.QtdTotalVenda = QtdTotalVenda
                        ' The grid's "Total" is updated only when GravaAlteracaoQtdGrid reports
                        ' True, so a failed save leaves the old total on screen.
                        If Inventario.GravaAlteracaoQtdGrid = True Then
                            grdViewInventario.SetRowCellValue(e.RowHandle, "Total", QtdTotalVenda)
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This recalculates a counted quantity in both unit types, using the product's
    ''' fator_conversao, and stores the results through Inventario. When vTipoUnidade is 0 the count
    ''' is in purchase units; any other value means sale units. vQtdVenda holds the conversion
    ''' factor, not a quantity.
    ''' </summary>
    Private Sub AlteraQtdContadaInventario(ByVal vId As Double, ByVal vQtdEstBruto As Double, ByVal vQtdContado As Double, ByVal vTipoUnidade As Integer, ByVal idProduto As Double)
        Try
            Dim dtbProduto As New DataTable
            Dim vQtdTotalContada As Double
            Dim vQtdTotalContadaVenda As Double
            Dim vQtdContadaVenda As Double
            Dim vQtdVenda As Double
            Dim vQtdCompra As Double
            Produto.IdLojaCadastro = Idloja
            dtbProduto = Produto.PesquisaProduto(idProduto, False)
            If dtbProduto.Rows.Count > 0 Then
                If vTipoUnidade = 0 Then
                    vQtdVenda = dtbProduto.Rows(0)("fator_conversao")
                    ' With type 0, a count of 3 and factor 12, the purchase quantity is 3 and the
                    ' sale quantity is 36.
                    vQtdCompra = FormataMoedaBrasil4CasasDecimais(vQtdContado)
                    vQtdContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado * vQtdVenda)
                    ' Both branches subtract the absolute gross stock. A gross stock of 2 gives 3
                    ' − 2 = 1, and a gross stock of −2 gives 3 + (−2) = 1. The sale-unit total is
                    ' likewise 12 in both cases.
                    If vQtdEstBruto < 0 Then
                        vQtdTotalContada = FormataMoedaBrasil4CasasDecimais(vQtdContado + vQtdEstBruto)
                        vQtdTotalContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado * vQtdVenda + vQtdEstBruto * vQtdVenda)
                    Else
                        vQtdTotalContada = FormataMoedaBrasil4CasasDecimais(vQtdContado - vQtdEstBruto)
                        vQtdTotalContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado * vQtdVenda - vQtdEstBruto * vQtdVenda)
                    End If
                Else
                    vQtdVenda = dtbProduto.Rows(0)("fator_conversao")
                    ' With type 1, the count is already in sale units. A count of 24 with factor
                    ' 12 gives a purchase quantity of 2. With a gross stock of 6, the totals are 2
                    ' − 0.5 = 1.5 purchase units and 24 − 6 = 18 sale units.
                    vQtdCompra = FormataMoedaBrasil4CasasDecimais(vQtdContado / vQtdVenda)
                    vQtdContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado)
                    If vQtdEstBruto < 0 Then
                        vQtdTotalContada = FormataMoedaBrasil4CasasDecimais((vQtdContado / vQtdVenda) + (vQtdEstBruto / vQtdVenda))
                        vQtdTotalContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado + vQtdEstBruto)
                    Else
                        vQtdTotalContada = FormataMoedaBrasil4CasasDecimais((vQtdContado / vQtdVenda - (vQtdEstBruto / vQtdVenda)))
                        vQtdTotalContadaVenda = FormataMoedaBrasil4CasasDecimais(vQtdContado - vQtdEstBruto)
                    End If
                End If
                Inventario.AlteraQtdContadaInventario(vQtdCompra, vQtdContadaVenda, vQtdTotalContada, vQtdTotalContadaVenda, vQtdVenda, vTipoUnidade, vId)
            End If
            ' The grid is reloaded even when the product lookup returns no rows. In that case
            ' nothing is saved, but the display is refreshed.
            CarregaInformacoesGrdInventario(CDbl(lblNumeroCadastroInventario.Text))
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdViewInventario_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewInventario.SelectionChanged
        ' The unit combo is rebuilt whenever the grid selection changes, so it matches the newly
        ' selected product.
        CarregaComboUnidGrdInventario()
    End Sub

    Private Sub grdViewInventario_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles grdViewInventario.ValidateRow
        Dim view As GridView = DirectCast(sender, GridView)
        ' When validation has already marked the row invalid, the error is shown on the "Qtd
        ' Contado" column with the integer-only message.
        If Not e.Valid Then
            view.SetColumnError(grdViewInventario.Columns("Qtd Contado"), "Produto só aceita valores inteiros.")
        End If
    End Sub

    Private Sub comboUnidade_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim DevComboBox As ComboBoxEdit = DirectCast(sender, ComboBoxEdit)
        ' The chosen index is kept in comboUnidade.Tag so that other routines can read the
        ' selected unit type later.
        comboUnidade.Tag = DevComboBox.SelectedIndex
    End Sub

    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        Try
            ' The observation is saved only when it has text and an inventory number is loaded.
            ' Erasing the text to empty is not saved by this handler.
            If txtObservacao.Text <> "" And IsNumeric(lblNumeroCadastroInventario.Text) Then
                AtualizaObservacaoInventario()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Botões"

    ''' <summary>
    ''' The search button and F2 in the sector description both lead to PesquisaEstoque.
    ''' </summary>
    Private Sub btnPesquisaEstoque_Click(sender As Object, e As EventArgs) Handles btnPesquisaEstoque.Click
        Try
            PesquisaEstoque()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnPesquisaUsuario_Click(sender As Object, e As EventArgs) Handles btnPesquisaUsuario.Click
        Try
            PesquisaUsuario()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors the pending list's KeyUp: after navigation keys move the focus, the products of
    ''' the focused completed inventory are reloaded.
    ''' </summary>
    Private Sub grdControlInventarioRealizados_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlInventarioRealizados.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacoesProdutosInventarioRealizados()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub tabControlInventario_ParentChanged(sender As Object, e As EventArgs) Handles tabControlInventario.ParentChanged

    End Sub


    ''' <summary>
    ''' Switching tabs runs ControlaTabInventario. This handler and the ones after it pass ex to
    ''' GravaErroGeral instead of Nothing.
    ''' </summary>
    Private Sub tabControlInventario_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlInventario.SelectedPageChanged
        Try
            ControlaTabInventario()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlInventarioRealizados_Click(sender As Object, e As EventArgs) Handles grdControlInventarioRealizados.Click
        Try
            ' Like the other handlers, an error here is logged.
            CarregaInformacoesProdutosInventarioRealizados()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the grouping option regroups the grid at once.
    ''' </summary>
    Private Sub rGroupSeparaInventário_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rGroupSeparaInventário.SelectedIndexChanged
        AgrupamentoGrid()
    End Sub

    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()
    End Sub

    ''' <summary>
    ''' Reprinting calls the finalize-and-print routine with True, unlike a normal finalization.
    ''' </summary>
    Private Sub btnReimprimirInventario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReimprimirInventario.ItemClick
        ImprimirFinalizarInventario(True)
    End Sub

    Private Sub btnGravarFavoritos_Click(sender As Object, e As EventArgs) Handles btnGravarFavoritos.Click
        ' The button and Enter in txtNomeFavoritos both call GravaFavoritos(False).
        GravaFavoritos(False)
    End Sub

    ''' <summary>
    ''' The favorites handlers from here on have no Handles clause, so they react only when attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub btnExcluirFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirFavorito(False)
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs)
        CarregaFavorito()
    End Sub

    ''' <summary>
    ''' In the favorites grid, Enter, a double-click and the load button all call
    ''' CarregaListaFavorito, while a single click calls CarregaFavorito.
    ''' </summary>
    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                CarregaListaFavorito()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs)
        CarregaListaFavorito()
    End Sub

    Private Sub btnCarregaFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            CarregaListaFavorito()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnExcluirProdutoFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirProdutoFavorito()
    End Sub


    ''' <summary>
    ''' Pressing Enter in the favorite's name field saves the same way as the save button, so a name
    ''' can be stored without using the mouse.
    ''' </summary>
    Private Sub txtNomeFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomeFavoritos.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GravaFavoritos(False)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "Variáveis"

#End Region
End Class
