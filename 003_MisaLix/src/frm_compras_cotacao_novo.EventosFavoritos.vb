' Connects the purchase-quotation form's grids, buttons and text boxes to routines defined
' elsewhere in the class, which load, delete, save, search and print data. The handlers are
' grouped by screen area: separation by company, supplier summary, pending quotations, requests,
' favorites, search and analysis. In the master grids, moving the focused row with the arrow keys
' reloads the detail grids that depend on it. Enter or a double-click loads the focused record
' into the quotation, and Delete removes it. Only the separation quantity check and the coloring
' of pending quantities do work of their own here.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "SEPARAÇÃO POR EMPRESA"

    ''' <summary>
    ''' Handled on KeyUp, after the arrow key has already moved the focused company row, so both
    ''' reloads run against the new focus; other keys are ignored.
    ''' </summary>
    Private Sub grdControlEmpresas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlEmpresas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutoSeparacaoFornecedores()
            CarregaResumoSeparaPorEmpresa()
        End If
    End Sub

    ''' <summary>
    ''' Hands each edited separation cell to AlteraValoresInformadosNaGrid as the focused row, the
    ''' column's field name, the new value as text, a False flag and the view that raised the event.
    ''' </summary>
    Private Sub grdViewProdutosSeparacao_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewProdutosSeparacao.CellValueChanged
        Try

            Dim drV As DataRow
            drV = CType(grdViewProdutosSeparacao, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow()

            ' GetFocusedDataRow returns Nothing when no data row is focused, for example on a
            ' group row, so there is nothing to update.
            If IsNothing(drV) Then Exit Sub

            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            AlteraValoresInformadosNaGrid(drV, e.Column.FieldName, CStr(e.Value), False, View)

        Catch ex As Exception
            ' Any failure is shown in a critical message box rather than leaving the event
            ' handler.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs before an edited value is committed; setting e.Valid to False rejects the value and
    ''' keeps the editor open with the error text shown.
    ''' </summary>
    Private Sub grdViewProdutosSeparacao_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdViewProdutosSeparacao.ValidatingEditor
        Try


            If grdViewProdutosSeparacao.RowCount > 0 Then


                Dim View = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
                Dim column As DevExpress.XtraGrid.Columns.GridColumn = View.FocusedColumn


                Dim drV As DataRow
                drV = View.GetFocusedDataRow()

                If IsNothing(drV) Then Exit Sub

                ' Only the separation quantity is checked, and only for products whose purchase
                ' unit ProdutoEFracionado reports as not fractional.
                If column.FieldName = "Qtd. Separação" Then
                    'produto não aceita fração, somente inteiro.
                    If Not ProdutoEFracionado(drV.Item("Und Compra").ToString) Then

                        If IsNumeric(e.Value) Then

                            Dim resultado As Integer
                            Dim ehInteiro As Boolean
                            ' Integer.TryParse fails for any text with a decimal separator, such
                            ' as "3,5" or "3,00", so those values go on to the fractional-part
                            ' test below.
                            ehInteiro = Integer.TryParse(CStr(e.Value), resultado)

                            Dim vet() As String
                            ' Turning dots into commas before splitting lets both separators work:
                            ' "3.50" becomes "3,50", so vet(0) is "3" and vet(1) is "50".
                            vet = Split(Replace(CStr(e.Value), ".", ","), ",")


                            If Not ehInteiro Then
                                ' The value is rejected only when a fractional part exists and is
                                ' above zero, so "3,00" gives CDbl("00") = 0 and is accepted,
                                ' while "3,5" gives 5 and is rejected.
                                If vet.Length > 1 AndAlso CDbl(vet(1)) > 0 Then
                                    e.Valid = False
                                    View.SetColumnError(column, "esse produto não aceita valor fracionado.")
                                End If
                            End If

                        Else
                            ' A value that is not numeric is rejected, and that includes an empty
                            ' entry, because IsNumeric returns False for it.
                            e.Valid = False
                            View.SetColumnError(grdViewProdutos.Columns("Qtd. Separação"), "Informe um valor.")
                        End If

                    End If

                End If


            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "RESUMO FORNECEDORES"

    Private Sub btnImprimirResumoFornecedores_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirResumoFornecedores.ItemClick
        ImprimirResumoFornecedores()
    End Sub

#End Region

#Region "COTAÇÃO PENDENTE"

    ''' <summary>
    ''' Both keys are tested separately: Delete removes the focused pending quotation and Return
    ''' loads it into the quotation entry, as a double-click does.
    ''' </summary>
    Private Sub grdControlCotacaoPendente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCotacaoPendente.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiCotacaoPendente()
        End If

        If e.KeyCode = Keys.Return Then
            CarregaCotacaoPendenteLancamento()
        End If
    End Sub

    Private Sub grdControlCotacaoPendente_DoubleClick(sender As Object, e As EventArgs) Handles grdControlCotacaoPendente.DoubleClick
        CarregaCotacaoPendenteLancamento()
    End Sub

    ''' <summary>
    ''' Colors only the "Qtd Pendente" cell, comparing the row's "Qtd Envio" with its "Qtd
    ''' Preenchido".
    ''' </summary>
    Private Sub grdViewCotacaoPendente_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewCotacaoPendente.RowCellStyle
        Try

            Dim qtdPreenchido As Double


            If grdViewCotacaoPendente.RowCount <= 0 Then Exit Sub
            ' Negative row handles belong to group and other special rows, which carry no
            ' quantities to compare.
            If (e.RowHandle < 0) Then Exit Sub


            qtdPreenchido = 0
            If e.Column.FieldName = "Qtd Pendente" Then


                Dim qtdPendente As Double
                Dim vrValor As String
                ' An empty or missing cell makes the conversion throw; the Catch below ends the
                ' handler and the cell keeps its default style.
                vrValor = grdViewCotacaoPendente.GetRowCellValue(e.RowHandle, "Qtd Envio").ToString

                ' Rows whose sent quantity is zero or less are left uncolored.
                If CDbl(vrValor) > 0 Then

                    ' qtdPendente holds the "Qtd Envio" value, not the pending column.
                    qtdPendente = CDbl(grdViewCotacaoPendente.GetRowCellValue(e.RowHandle, "Qtd Envio").ToString)
                    qtdPreenchido = CDbl(grdViewCotacaoPendente.GetRowCellValue(e.RowHandle, "Qtd Preenchido").ToString)

                    ' With 10 sent, 10 filled gives dark green, 4 filled gives light yellow and 0
                    ' filled gives dark red; a filled amount above the sent amount also gives
                    ' yellow, since it is unequal and positive.
                    If qtdPendente = qtdPreenchido Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    ElseIf qtdPreenchido > 0 Then
                        e.Appearance.BackColor = Color.LightYellow
                        e.Appearance.ForeColor = Color.Black
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If

                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "SOLICITAÇÕES"

    ''' <summary>
    ''' A click or an arrow key (on KeyUp, after focus moves) reloads the products of the focused
    ''' request; a double-click or Enter loads the request into the quotation instead.
    ''' </summary>
    Private Sub grdControlSolicitacoes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoes.Click
        CarregaSolicitacoesProduto()
    End Sub

    Private Sub grdControlSolicitacoes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaSolicitacoesProduto()
        End If
    End Sub

    Private Sub grdControlSolicitacoes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoes.DoubleClick
        CarregaSolicitacaoCotacao()
    End Sub

    Private Sub grdControlSolicitacoes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoes.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaSolicitacaoCotacao()
        End If
    End Sub

#End Region

#Region "FAVORITAR"

    ''' <summary>
    ''' Selecting a favorite title reloads both its product list and its supplier list, products
    ''' first.
    ''' </summary>
    Private Sub grdControlFavoritoTitulo_Click(sender As Object, e As EventArgs) Handles grdControlFavoritoTitulo.Click
        CarregaFavoritoProduto()
        CarregaFavoritoFornecedor()
    End Sub

    Private Sub grdControlFavoritoTitulo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritoTitulo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaFavoritoProduto()
            CarregaFavoritoFornecedor()
        End If
    End Sub

    ''' <summary>
    ''' Delete in each favorite grid removes only from that grid: supplier, product or, below, the
    ''' title itself.
    ''' </summary>
    Private Sub grdControlFavoritoFornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritoFornecedor.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiFavoritoFornecedor()
        End If
    End Sub

    Private Sub grdControlFavoritoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritoProduto.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiFavoritoProduto()
        End If
    End Sub

    Private Sub grdControlFavoritoTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritoTitulo.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiFavoritoTitulo()
        End If

        ' Enter on a title loads that favorite into the quotation, the same as a double-click.
        If e.KeyCode = Keys.Enter Then
            CarregaFavoritoCotacao()
        End If

    End Sub

    Private Sub txtFavoritoQtdPadrao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFavoritoQtdPadrao.KeyPress
        ' SomenteNumeros decides what character is typed; CChar keeps the first character of the
        ' text it returns.
        e.KeyChar = CChar(SomenteNumeros(e))
    End Sub

    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the title box saves through the same routine as the save button.
            GravarFavorito()
        End If
    End Sub

    Private Sub btnSalvaFavorito_Click(sender As Object, e As EventArgs) Handles btnSalvaFavorito.Click
        GravarFavorito()
    End Sub

    Private Sub grdControlFavoritoTitulo_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritoTitulo.DoubleClick
        CarregaFavoritoCotacao()
    End Sub

#End Region

#Region "PROCURA"

    ''' <summary>
    ''' Changing the search option calls OpcaoSelecionada before a search is run.
    ''' </summary>
    Private Sub cboOpcaoProcura_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoProcura.SelectedIndexChanged
        OpcaoSelecionada()
    End Sub

    Private Sub btnProcuraCotacao_Click(sender As Object, e As EventArgs) Handles btnProcuraCotacao.Click
        ' The button, Enter in the final date and Enter in the criteria box all run the same
        ' search for finished quotations.
        ConsultaCotacoesFinalizadas()
    End Sub

    Private Sub dtpFinal_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinal.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaCotacoesFinalizadas()
        End If
    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaCotacoesFinalizadas()
        End If
    End Sub

    Private Sub btnReenviarPedidoFornecedor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReenviarPedidoFornecedor.ItemClick
        ReenviaPedidoFornecedor()
    End Sub

    Private Sub btnImprimirResultadoPesquisa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirResultadoPesquisa.ItemClick
        ImprimirResultadoPesquisa()
    End Sub

    Private Sub btnImprimirListagemProdutoCotacao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirListagemProdutoCotacao.ItemClick
        ' The two listing buttons share ImprimirListagemResultadoPesquisa and differ only in the
        ' Boolean they pass.
        ImprimirListagemResultadoPesquisa(True)
    End Sub

    Private Sub btnImprimirListagemTodosFornecedoresProdutos_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirListagemTodosFornecedoresProdutos.ItemClick
        ImprimirListagemResultadoPesquisa(False)
    End Sub

    Private Sub btnImprimirPedidoRealizado_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirPedidoRealizado.ItemClick
        imprimirPedidoRealizado()
    End Sub

    Private Sub btnImprimirPedidoSintetico_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirPedidoSintetico.ItemClick
        ImprimirPedidoSintetico()
    End Sub

    Private Sub btnCancelarCotacao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnCancelarCotacao.ItemClick
        CancelarCotacao()
    End Sub

    Private Sub btnImprimirSolicitacaoVinculada_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirSolicitacaoVinculada.ItemClick
        ImprimirSolicitacaoVinculada()
    End Sub

#End Region

#Region "ANÁLISE"

    ''' <summary>
    ''' A click or an up/down key on the analysis product grid reruns AnaliseProdutoFornecedor with
    ''' True, so the analysis follows the focused product.
    ''' </summary>
    Private Sub grdControlProdutoAnalise_Click(sender As Object, e As EventArgs) Handles grdControlProdutoAnalise.Click
        AnaliseProdutoFornecedor(True)
    End Sub

    Private Sub grdControlProdutoAnalise_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutoAnalise.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            AnaliseProdutoFornecedor(True)
        End If
    End Sub

#End Region

End Class
