' Event handlers for a stock transfer form. They undo a completed transfer by writing opposite
' stock movements, save the transfer's observation, write edited grid quantities back to the
' transfer, limit keystrokes in quantity editors, and pass grid and button events to the routines
' for requests, product loading and favorites. The handlers share the transferenciaMercadoria
' field: each creates it if it is Nothing, fills only the properties it needs, and most set it
' back to Nothing after success. The produto and historicoEstoque fields are also shared, and
' their store and quantity properties are overwritten before each lookup or write.
Imports System.ComponentModel
Imports DevExpress.XtraBars

Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Undoes the transfer on the focused row of the completed-transfers grid. All products in the
    ''' products grid are checked first. Then, for each product, two movements are written: a SAIDA
    ''' from the receiving store's entry sector and an ENTRADA back into the sending store's exit
    ''' sector. After that, the transfer is marked as returned with Retornar and the grids are
    ''' reloaded.
    ''' </summary>
    Private Sub btnRetornarTransferencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRetornarTransferencia.ItemClick
        Try
            Dim dr As DataRow
            If grdViewTransferenciasRealizadas.RowCount > 0 Then
                dr = grdViewTransferenciasRealizadas.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    ' vbDefaultButton2 makes "No" the default button, so pressing Enter on the
                    ' prompt does not start the return.
                    If MsgBox("Deseja realmente retornar a transferência de Nº " & dr("Nº de Transferência").ToString & "?", vbQuestion + vbYesNo + vbDefaultButton2, "GW") = vbYes Then
                        ' An instance left over from an earlier handler is reused, so every
                        ' property this method needs is set here and not carried over.
                        If IsNothing(transferenciaMercadoria) Then transferenciaMercadoria = New cls_transferencia_estoque
                        transferenciaMercadoria.numero_transferencia = dr("Nº de Transferência").ToString
                        transferenciaMercadoria.idloja = dr("Codigo Empresa Saida").ToString
                        transferenciaMercadoria.numero_caixa = mdllicenca.NumeroCaixa

                        Dim dtRetAuxProd As DataTable
                        Dim dataBase As DataTable
                        ' Every product must exist in the receiving and the sending store before any movement is
                        ' written (the full search reads the store set in IdLojaCadastro, the short one the logged-in store).
                        For contador As Integer = 0 To grdViewProdutosTransferenciasRealizadas.RowCount - 1
                            produto.IdLojaCadastro = dr("Codigo Empresa Entrada").ToString
                            If produto.PesquisaProduto(grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString, True).Rows.Count = 0 Then
                                Me.Enabled = True
                                MsgBox("Produto " & grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString & " não cadastrado na loja de entrada.", vbExclamation, "Gw")
                                Exit Sub
                            End If
                            produto.IdLojaCadastro = dr("Codigo Empresa Saida").ToString
                            If produto.PesquisaProduto(grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString, True).Rows.Count = 0 Then
                                Me.Enabled = True
                                MsgBox("Produto " & grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString & " não cadastrado na loja de saída.", vbExclamation, "Gw")
                                Exit Sub
                            End If
                        Next
                        ' This loop only starts after every product passed both store checks. The
                        ' index contador is used for both the grid row and the row of the transfer
                        ' query, so both lists must hold the products in the same order.
                        For contador As Integer = 0 To grdViewProdutosTransferenciasRealizadas.RowCount - 1
                            dtRetAuxProd = New DataTable

                            ' The product is looked up in the receiving store to read its
                            ' fator_conversao. Every product was checked above, so it is found
                            ' there.
                            produto.IdLojaCadastro = dr("Codigo Empresa Entrada").ToString
                            dtRetAuxProd = produto.PesquisaProduto(grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString,
                                                                   False)
                            If dtRetAuxProd.Rows.Count > 0 Then

                                ' The whole transfer is read again on each pass, and only row
                                ' contador of the result is used.
                                dataBase = transferenciaMercadoria.PesquisaTransferencia

                                historicoEstoque.Produto.IdLojaCadastro = dr("Codigo Empresa Entrada").ToString
                                historicoEstoque.Produto.CodigoProduto = grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString
                                historicoEstoque.Produto.QtdUndCompra = dataBase.Rows(contador).Item("qtdinformada_fator_compra")
                                historicoEstoque.Produto.QtdUndVenda = dataBase.Rows(contador).Item("qtdinformada_fator_venda")
                                ' Purchase-unit quantity is the total in sale units divided by the
                                ' product's conversion factor. For example, qtd_geral 24 with
                                ' fator_conversao 12 gives 2. Because both values are converted
                                ' with CDbl, a factor of zero gives Infinity instead of raising an
                                ' error.
                                historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dataBase.Rows(contador).Item("qtd_geral")) / CDbl(dtRetAuxProd.Rows(0).Item("fator_conversao"))
                                historicoEstoque.Produto.QtdTotalVendaInformada = dataBase.Rows(contador).Item("qtd_geral")
                                historicoEstoque.Produto.SetorEstoque = dr("Setor de Entrada").ToString
                                historicoEstoque.DadosEstoque.NumeroReferencia = dr("Nº de Transferência").ToString
                                ' SAIDA removes the goods from the entry sector of the store that
                                ' received them, which reverses that store's original entry.
                                historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                                historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.PRODUTO_TRANSFERENCIA
                                historicoEstoque.DadosEstoque.SetorPerdaConsumo = ""
                                historicoEstoque.Data.DataEstoque = Date.Now.Date
                                historicoEstoque.DadosEstoque.DescricaoOperacao = "Retorno Transferência de Estoque Saída Nº: " & dr("Nº de Transferência").ToString & vbNewLine &
                                                                                  "Data Operação: " & Date.Now & " Data Estoque: " & Date.Now.Date & vbNewLine &
                                                                                  "Operador: " & NomeUsuarioAbertura

                                ' If this write fails, the handler stops before the matching
                                ' ENTRADA and before Retornar. Movements already written for
                                ' earlier products stay in place.
                                Try
                                    historicoEstoque.GravaProdutoEstoqueNovo()
                                Catch ex As Exception
                                    Me.Enabled = True
                                    MsgBox(ex.Message, vbCritical, "Gw")
                                    Exit Sub
                                End Try


                                ' This data_base date is replaced by today's date before the write
                                ' below, so the ENTRADA is recorded with the current date.
                                historicoEstoque.Data.DataEstoque = dataBase.Rows(contador).Item("data_base")
                                historicoEstoque.Produto.IdLojaCadastro = dr("Codigo Empresa Saida").ToString
                                historicoEstoque.Produto.CodigoProduto = grdViewProdutosTransferenciasRealizadas.GetRowCellValue(contador, "Código").ToString
                                historicoEstoque.Produto.QtdUndCompra = dataBase.Rows(contador).Item("qtdinformada_fator_compra")
                                historicoEstoque.Produto.QtdUndVenda = dataBase.Rows(contador).Item("qtdinformada_fator_venda")
                                ' The conversion factor comes from the receiving store's product
                                ' record, which was read above, and it is reused here for the
                                ' sending store's movement.
                                historicoEstoque.Produto.QtdTotalCompraInformada = CDbl(dataBase.Rows(contador).Item("qtd_geral")) / CDbl(dtRetAuxProd.Rows(0).Item("fator_conversao"))
                                historicoEstoque.Produto.QtdTotalVendaInformada = dataBase.Rows(contador).Item("qtd_geral")
                                historicoEstoque.Produto.SetorEstoque = dr("Setor de Saída").ToString
                                historicoEstoque.DadosEstoque.NumeroReferencia = dr("Nº de Transferência").ToString
                                ' ENTRADA puts the quantity back into the exit sector of the store
                                ' that sent it.
                                historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                                historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.PRODUTO_TRANSFERENCIA
                                historicoEstoque.DadosEstoque.SetorPerdaConsumo = ""

                                Try
                                    historicoEstoque.Data.DataEstoque = Date.Now.Date
                                    historicoEstoque.DadosEstoque.DescricaoOperacao = "Retorno Transferência de Estoque Entrada Nº: " & dr("Nº de Transferência").ToString & vbNewLine &
                                                                                      "Data Operação: " & Date.Now & " Data Estoque: " & Date.Now.Date & vbNewLine &
                                                                                      "Operador: " & NomeUsuarioAbertura
                                    historicoEstoque.GravaProdutoEstoqueNovo()
                                Catch ex As Exception
                                    Me.Enabled = True
                                    MsgBox(ex.Message, vbCritical, "Gw")
                                    Exit Sub
                                End Try

                            End If
                        Next

                        ' Reached only after every product's two movements were written without an
                        ' exception.
                        transferenciaMercadoria.Retornar()

                        ' All three grids are reloaded so the returned transfer and its products
                        ' show their new state, including the pending list.
                        CarregaInformacoesGridTransferenciasRealizadas()
                        CarregaInformacoesgrdProdutosTransferenciasRealizadas()

                        CarregaInformacoesGridTransferenciasPendentes()

                        MsgBox("Operação Realizada com sucesso.", vbInformation, "Gw")
                        ' Releasing the instance makes the next operation start from a new object.
                        transferenciaMercadoria = Nothing
                    End If

                End If
            End If
        Catch ex As Exception
            ' Errors outside the inner write blocks are only logged through GravaErroGeral; the
            ' user sees no message.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on KeyUp, after the grid has already moved focus, so the products loaded are those of
    ''' the newly focused transfer.
    ''' </summary>
    Private Sub grdControlTransferenciasRealizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTransferenciasRealizadas.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacoesgrdProdutosTransferenciasRealizadas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the observation when the field loses focus. This happens only if the label holds a
    ''' numeric transfer number and the text, after uppercasing, accent removal and trimming, is not
    ''' empty, so clearing the field does not erase a saved observation.
    ''' </summary>
    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        Try
            If IsNumeric(lblNumeroTranferenciaMercadoria.Text) Then
                If Not Trim(RemoveAcentos(UCase(txtObservacao.Text))) = "" Then

                    If IsNothing(transferenciaMercadoria) Then transferenciaMercadoria = New cls_transferencia_estoque

                    Try
                        ' The transfer is identified by the logged-in store from the license
                        ' module plus the number shown on the label.
                        transferenciaMercadoria.idloja = mdllicenca.Idloja
                        transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text
                        transferenciaMercadoria.AlteraObservacaoTransferencia(Trim(RemoveAcentos(UCase(txtObservacao.Text))))
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical, "Gw")
                        Exit Sub
                    End Try


                    ' Reached only when saving succeeded. On failure the method exits early and
                    ' the instance is kept for the next handler.
                    transferenciaMercadoria = Nothing
                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnReimprimirTransferencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReimprimirTransferencia.ItemClick
        ImprimirTransferenciaFinalizada()
    End Sub

    ''' <summary>
    ''' Double-click and Enter (below) both load the focused request into the transfer.
    ''' </summary>
    Private Sub grdControlSolicitacoesRealizadas_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.DoubleClick
        CarregaSolicitacaoTransferencia()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesRealizadas.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaSolicitacaoTransferencia()
        End If
    End Sub

    ''' <summary>
    ''' A single click only refreshes the products shown for the clicked request.
    ''' </summary>
    Private Sub grdControlSolicitacoesRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.Click
        CarregaInformacoesgrdProdutosSolicitacoesPendentes()
    End Sub

    Private Sub btnCarregaTodosProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregaTodosProdutos.ItemClick
        CarregaTodosProdutos(False)
    End Sub

    ''' <summary>
    ''' Same loader as the button above, but with the flag set to True for the stock-based listing.
    ''' </summary>
    Private Sub btnCarregaTodosProdutosEstoque_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregaTodosProdutosEstoque.ItemClick
        CarregaTodosProdutos(True)
    End Sub

    ''' <summary>
    ''' Replacing e.KeyChar is how each keystroke is filtered. A fractional purchase unit allows
    ''' decimal input through ValidaValorMonetarioDigitacao; any other unit allows digits only.
    ''' Exceptions are ignored, so the key then passes through unchanged.
    ''' </summary>
    Private Sub txtQtdCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        Try
            If ProdutoFracionadoCompra Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler serves both quantity editors, so changing either one recalculates the total.
    ''' </summary>
    Private Sub txtQtdVenda_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdVenda.EditValueChanged, txtQtdCompra.EditValueChanged
        CalculaTotalQtd()
    End Sub

    ''' <summary>
    ''' When a quantity cell in the transfer grid changes, the new quantities are saved to the
    ''' transfer and the computed quantity and value are written back into the same row.
    ''' </summary>
    Private Sub grdViewProdutosTransferencia_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewProdutosTransferencia.CellValueChanged
        Try
            Dim dr As DataRow
            If grdViewProdutosTransferencia.RowCount > 0 Then
                dr = grdViewProdutosTransferencia.GetFocusedDataRow
                If IsNothing(dr) Then
                    Exit Sub
                End If
                If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then

                    ' A cell that is empty or not numeric counts as 0; for example, a cleared
                    ' "Qtd. Venda" is saved as zero sale units.
                    Dim qtdCompra As Decimal = IIf(IsNumeric(dr("Qtd. Compra").ToString), dr("Qtd. Compra").ToString, 0)
                    Dim qtdVenda As Decimal = IIf(IsNumeric(dr("Qtd. Venda").ToString), dr("Qtd. Venda").ToString, 0)
                    Dim fator As Decimal = IIf(IsNumeric(dr("Fator").ToString), dr("Fator").ToString, 1)

                    If IsNothing(transferenciaMercadoria) Then transferenciaMercadoria = New cls_transferencia_estoque

                    ' The sending store is read from its text box, not from the license, since the
                    ' transfer is identified by the sending store and its number.
                    transferenciaMercadoria.idloja_saida = txtCodigoLojaSaida.Text
                    transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text

                    transferenciaMercadoria.codigo_produto = dr("Código").ToString
                    transferenciaMercadoria.qtdinformada_fator_compra = qtdCompra
                    transferenciaMercadoria.qtdinformada_fator_venda = qtdVenda

                    ' Only when GravaAlteracaoQtdGrid returns True are QtdTotal and ValorTotal
                    ' read back into the row, and the footer totals recomputed with
                    ' UpdateTotalSummary.
                    If transferenciaMercadoria.GravaAlteracaoQtdGrid Then
                        grdViewProdutosTransferencia.SetRowCellValue(e.RowHandle, "Qtd. Transferência", transferenciaMercadoria.QtdTotal)
                        grdViewProdutosTransferencia.SetRowCellValue(e.RowHandle, "Total", transferenciaMercadoria.ValorTotal)
                        grdViewProdutosTransferencia.UpdateTotalSummary()
                    End If


                    ' Released after each edit, so every cell change works on a new object.
                    transferenciaMercadoria = Nothing
                End If
            End If
        Catch ex As Exception
            ' Errors here are shown to the user but not logged.
            MsgBox(ex.Message, vbCritical, "Gw")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Gives the two editable quantity columns a light yellow background. Negative row handles,
    ''' such as group rows, are skipped so that only data rows are styled.
    ''' </summary>
    Private Sub grdViewProdutosTransferencia_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutosTransferencia.RowCellStyle
        Try
            If grdViewProdutosTransferencia.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then
                Exit Sub
            End If
            If e.Column.FieldName = "Qtd. Compra" Or
                e.Column.FieldName = "Qtd. Venda" Then
                e.Appearance.BackColor = Color.LightYellow
                e.Appearance.ForeColor = Color.Black
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. It decides between
    ''' decimal and digit-only input from the sale unit of the focused grid row.
    ''' </summary>
    Private Sub txtQtdVendaObs_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim txt As DevExpress.XtraEditors.TextEdit
        Try
            Dim Dr As DataRow
            If grdViewProdutosTransferencia.RowCount <= 0 Then
                Exit Sub
            End If
            Dr = grdViewProdutosTransferencia.GetFocusedDataRow
            If IsNothing(Dr) Then
                Exit Sub
            End If

            ' The sender is treated as a TextEdit to read its current text. Any other sender
            ' raises an error that is ignored, and the key passes through unchanged.
            txt = sender

            If ProdutoEFracionado(Dr("Und. Venda").ToString) Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txt.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same filter as the sale handler above, but it uses the focused row's purchase unit.
    ''' </summary>
    Private Sub txtQtdCompraObj_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim txt As DevExpress.XtraEditors.TextEdit
        Try
            Dim Dr As DataRow
            If grdViewProdutosTransferencia.RowCount <= 0 Then
                Exit Sub
            End If
            Dr = grdViewProdutosTransferencia.GetFocusedDataRow
            If IsNothing(Dr) Then
                Exit Sub
            End If

            txt = sender

            If ProdutoEFracionado(Dr("Und. Compra").ToString) Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txt.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the listing choice reloads the view mode.
    ''' </summary>
    Private Sub cmbListagem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbListagem.SelectedIndexChanged
        CarregaModoVisualizacao()
    End Sub

    Private Sub btnExcluirSemQtd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirSemQtd.ItemClick
        ExcluirSemQtd()
    End Sub

    ''' <summary>
    ''' Enter in the title box saves a favorite, the same as the save button at the end.
    ''' </summary>
    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then GravarFavoritos()
    End Sub

    ''' <summary>
    ''' A click shows the products of the clicked favorite; a double-click or Enter adds that
    ''' favorite to the transfer.
    ''' </summary>
    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaListaProdutosFavoritos()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        GravaFavoritoTransferencia()
    End Sub

    ''' <summary>
    ''' Delete removes the focused favorite, and Enter adds it to the transfer.
    ''' </summary>
    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluirFavorito()
        End If

        If e.KeyCode = Keys.Enter Then
            GravaFavoritoTransferencia()
        End If
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, so the favorite's products are reloaded after the arrow key has moved
    ''' focus.
    ''' </summary>
    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaListaProdutosFavoritos()
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the focused product from its favorite.
    ''' </summary>
    Private Sub grdControlProdutosFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutosFavoritos.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirProdutoFavorito()
    End Sub

    Private Sub btnGravaFavorito_Click(sender As Object, e As EventArgs) Handles btnGravaFavorito.Click
        GravarFavoritos()
    End Sub
End Class
