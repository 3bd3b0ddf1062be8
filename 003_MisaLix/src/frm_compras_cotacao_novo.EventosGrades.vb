' Validates edits, computes custom summaries and colours cells for the grids of a
' purchase-quotation form, and forwards toolbar, tab, key and click events to routines of the same
' class. The products grid holds one price column per supplier, whose field name has the supplier
' code after a "|", and a "Vencedor" column that stores the field name of the winning supplier
' column. Edit validation rejects a value by setting e.Valid to False and attaching a column
' error. The summary handler keeps running totals in class-level fields that are shared between
' summary items, so its results depend on the items finalizing in Tag order 0 to 5.
Imports DevExpress.Utils.Html.Internal
Imports DevExpress.XtraBars
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraScheduler.Native
Imports DevExpress.XtraTreeList.Nodes
Imports MisaLix.FuncoesFtp
Imports GwDLL
Imports GwEnum
Imports GwUtil.FuncoesPadrao
Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rejects invalid edits in the products grid. Any exception is swallowed, so a failure inside
    ''' the checks leaves the edit accepted without a message.
    ''' </summary>
    Private Sub grdViewProdutos_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdViewProdutos.ValidatingEditor
        Try
            If grdViewProdutos.RowCount > 0 Then
                Dim view As ColumnView = CType(sender, ColumnView)
                Dim column As GridColumn = view.FocusedColumn

                Dim dr As DataRow = view.GetFocusedDataRow()
                If IsNothing(dr) = True Then Exit Sub

                ' For "Vencedor" the edited value is a column name, and the check reads that
                ' supplier's price from the same row. For example, choosing "X|12" when dr("X|12")
                ' holds "0" or text is rejected.
                If column.FieldName = "Vencedor" Then
                    If e.Value <> "" Then 'exige que o campo contenha um valor diferente de vazio.
                        If IsNumeric(dr.Item(e.Value).ToString) = False Then
                            e.Valid = False
                            ' The error is attached to the chosen supplier's price column, not to
                            ' the "Vencedor" column, so it marks the price that made the choice
                            ' invalid.
                            view.SetColumnError(view.Columns(CStr(e.Value)), "Vencedor informado, porém valor inválido!")
                        Else
                            If CDbl(dr.Item(e.Value).ToString) <= 0 Then
                                e.Valid = False
                                view.SetColumnError(view.Columns(CStr(e.Value)), "Vencedor informado, porém valor inválido!")
                            End If
                        End If
                    End If
                End If

                ' Only while the supplier grid is empty must the quantity be numeric and above
                ' zero. The Exit Sub calls also skip the fraction check below.
                If column.FieldName = "Qtd. Compra" Then
                    If grdViewFornecedoresCotacao.RowCount <= 0 Then
                        If IsNumeric(e.Value) = False Then
                            e.Valid = False
                            view.SetColumnError(grdViewProdutos.Columns("Qtd. Compra"), "Informe um valor.")
                            Exit Sub
                        Else
                            If CDbl(e.Value) <= 0 Then
                                e.Valid = False
                                view.SetColumnError(grdViewProdutos.Columns("Qtd. Compra"), "Informe um valor.")
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                If column.FieldName = "Qtd. Compra" Then
                    ' The fraction check applies only when ProdutoEFracionado returns False for
                    ' the row's purchase unit.
                    If Not ProdutoEFracionado(dr("Und Compra").ToString) Then

                        If IsNumeric(e.Value) = True Then
                            Dim res As Integer
                            ' A whole number parses and passes. For a decimal, "." is turned into
                            ' "," and the text is split, so "2,5" gives {"2","5"} and is rejected
                            ' because "5" > 0. "2,0" gives "0" and is accepted.
                            Dim isInt As Boolean = Int32.TryParse(e.Value, res)
                            Dim valor As String() = Split(Replace(e.Value, ".", ","), ",")
                            If isInt = False Then
                                If valor(1) > 0 Then
                                    e.Valid = False
                                    view.SetColumnError(grdViewProdutos.Columns("Qtd. Compra"), "esse produto não aceita valor fracionado.")
                                End If
                            End If
                        Else
                            e.Valid = False
                            view.SetColumnError(grdViewProdutos.Columns("Qtd. Compra"), "Informe um valor.")
                            Exit Sub
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates quantity edits in a detail grid. It has no Handles clause, so it runs only where
    ''' it is attached with AddHandler. It needs a focused row both in that grid and in the products
    ''' grid, and it quietly ignores exceptions like the products-grid handler.
    ''' </summary>
    Private Sub grdViewSubGrid_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        Try
            If CType(sender, GridView).RowCount > 0 Then
                Dim view As ColumnView = CType(sender, ColumnView)
                Dim column As GridColumn = view.FocusedColumn

                Dim dr As DataRow = view.GetFocusedDataRow()
                Dim drProduto As DataRow = grdViewProdutos.GetFocusedDataRow
                If IsNothing(drProduto) = True Then Exit Sub
                If IsNothing(dr) = True Then Exit Sub

                If column.FieldName = "Qtd. Compra" Then
                    If drProduto("Vencedor").ToString = "" Then
                    End If
                    ' The unit comes from the detail row, so the fraction rule follows the detail
                    ' row's own "Und Compra".
                    If Not ProdutoEFracionado(dr("Und Compra").ToString) Then

                        If IsNumeric(e.Value) = True Then
                            Dim res As Integer
                            Dim isInt As Boolean = Int32.TryParse(e.Value, res)
                            ' Same split test as in the products grid: "3.5" becomes {"3","5"} and
                            ' is rejected, while "3.0" passes.
                            Dim valor As String() = Split(Replace(e.Value, ".", ","), ",")
                            If isInt = False Then
                                If valor(1) > 0 Then
                                    e.Valid = False
                                    view.SetColumnError(view.Columns("Qtd. Compra"), "esse produto não aceita valor fracionado.")
                                End If
                            End If
                        Else
                            e.Valid = False
                            view.SetColumnError(grdViewProdutos.Columns("Qtd. Compra"), "Informe um valor.")
                        End If


                        If IsNumeric(e.Value) = True Then
                            Dim qtdCompra As Double = CDbl(e.Value)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnalisePorProduto_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAnalisePorProduto.ItemClick
        AnaliseCotacao(SetorAnaliseCotacao.PRODUTO)
    End Sub

    Private Sub btnAnalisePorFornecedor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAnalisePorFornecedor.ItemClick
        AnaliseCotacao(SetorAnaliseCotacao.FORNECEDOR)
    End Sub

    ''' <summary>
    ''' Computes the supplier summary rows under the products grid. The summary item's Tag selects
    ''' the figure: 0 subtotal, 1 surcharge, 2 discount, 3 total, 4 minimum billing, 5 difference.
    ''' Items 0 to 2 accumulate per row. At Finalize, valorTotalFornecedor is built up across items,
    ''' so items 3 and 5 read values left by earlier items on the same column.
    ''' </summary>
    Private Sub grdViewProdutos_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles grdViewProdutos.CustomSummaryCalculate
        Try
            Dim col As String = ""
            Dim id As Integer = Convert.ToInt32(CType(e.Item, GridSummaryItem).Tag)
            Dim view As GridView = sender

            ' Start resets only the per-item accumulators. valorTotalFornecedor and
            ' faturamentoMinimoFornecedor are deliberately left alone here because they carry
            ' results from item to item, and they are reset only at Finalize of item 5.
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                subTotalForncedor = 0
                acrescimoFornecedor = 0
                descontoFornecedor = 0
                diferencaFornecedor = 0
                qtdProdutoFornecedor = 0
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
                col = CType(e.Item, GridColumnSummaryItem).FieldName
                ' A row counts toward a supplier column only if that column is the row's winner.
                ' Splitting the field name on "|" puts the supplier code in arrCol(1).
                If view.GetRowCellValue(e.RowHandle, "Vencedor").ToString = col Then
                    Dim arrCol As String() = Strings.Split(col, "|")
                    Dim dv As DataView

                    Select Case id
                        Case 0 'CR1 sub total 1 
                            ' The quantity is reset for each row, so a quantity found for one
                            ' product cannot carry over to the next.
                            qtdProdutoFornecedor = 0

                            ' The quantity comes from the first child row under the "Vencedores"
                            ' relation that matches both the supplier code and the product code.
                            dv = TryCast(view.GetRow(e.RowHandle), DataRowView).CreateChildView("Vencedores")
                            For i As Integer = 0 To dv.Count - 1
                                If dv(i)("Código Fornecedor") = arrCol(1) And dv(i)("Código") = view.GetRowCellValue(e.RowHandle, "Código").ToString Then
                                    qtdProdutoFornecedor = dv(i)("Qtd. Compra")
                                    Exit For
                                End If
                            Next

                            ' Falls back to the row's own quantity when no child row matched or
                            ' the match held zero. For example, a child quantity of 0, a row
                            ' quantity of 12 and a price of 3.5 add 42 to the subtotal.
                            If qtdProdutoFornecedor <= 0 Then qtdProdutoFornecedor = view.GetRowCellValue(e.RowHandle, "Qtd. Compra")

                            subTotalForncedor += qtdProdutoFornecedor * CDbl(e.FieldValue)
                        Case 1 'CR2 acrescimo     
                            If view.RowCount > 0 Then
                                col = CType(e.Item, GridColumnSummaryItem).FieldName
                                If IsNothing(view.GetRowCellValue(e.RowHandle, "Vencedor")) = False Then
                                    If view.GetRowCellValue(e.RowHandle, "Vencedor").ToString = col Then
                                        arrCol = Strings.Split(col, "|")
                                        ' Unlike item 0, this checks that the field name has a
                                        ' supplier part, so a column without "|" adds nothing
                                        ' instead of failing on arrCol(1).
                                        If arrCol.Length > 1 Then
                                            dv = TryCast(view.GetRow(e.RowHandle), DataRowView).CreateChildView("Vencedores")
                                            For i As Integer = 0 To dv.Count - 1
                                                If dv(i)("Código Fornecedor") = arrCol(1) And dv(i)("Código") = view.GetRowCellValue(e.RowHandle, "Código").ToString Then
                                                    ' Only the first matching child row's surcharge is
                                                    ' added per product.
                                                    acrescimoFornecedor += dv(i)("Acréscimo")
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        Case 2 'CR3 desconto  
                            If view.RowCount > 0 Then
                                col = CType(e.Item, GridColumnSummaryItem).FieldName
                                If IsNothing(view.GetRowCellValue(e.RowHandle, "Vencedor")) = False Then
                                    If view.GetRowCellValue(e.RowHandle, "Vencedor").ToString = col Then
                                        arrCol = Strings.Split(col, "|")
                                        If arrCol.Length > 1 Then
                                            dv = TryCast(view.GetRow(e.RowHandle), DataRowView).CreateChildView("Vencedores")
                                            For i As Integer = 0 To dv.Count - 1
                                                If dv(i)("Código Fornecedor") = arrCol(1) And dv(i)("Código") = view.GetRowCellValue(e.RowHandle, "Código").ToString Then
                                                    ' Only the first matching child row's discount is
                                                    ' added per product.
                                                    descontoFornecedor += dv(i)("Desconto")
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                End If
            End If

            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                ' Running total example: a subtotal of 100 sets the total to 100, a surcharge of 5
                ' makes it 105, a discount of 10 makes it 95, and item 3 then shows 95.
                Select Case id
                    Case 0 'CR1
                        e.TotalValue = subTotalForncedor
                        valorTotalFornecedor = subTotalForncedor
                    Case 1 'CR2
                        e.TotalValue = acrescimoFornecedor
                        valorTotalFornecedor += acrescimoFornecedor
                    Case 2 'CR3
                        e.TotalValue = descontoFornecedor
                        valorTotalFornecedor -= descontoFornecedor
                    Case 3 'CR4
                        e.TotalValue = valorTotalFornecedor
                    Case 4
                        col = CType(e.Item, GridColumnSummaryItem).FieldName
                        Dim arrCol As String() = Strings.Split(col, "|")
                        If arrCol.Length > 1 Then

                            ' The minimum comes from the row in the suppliers grid whose
                            ' codigo_fornecedor equals the column's supplier code. A non-numeric
                            ' valor_minimo counts as 0. If no row matches, the field keeps
                            ' whatever it held before, which item 5 resets to zero.
                            If grdViewFornecedoresCotacao.RowCount > 0 Then
                                For i As Integer = 0 To grdViewFornecedoresCotacao.RowCount - 1
                                    If grdViewFornecedoresCotacao.GetRowCellValue(i, "codigo_fornecedor").ToString = arrCol(1) Then
                                        If IsNumeric(grdViewFornecedoresCotacao.GetRowCellValue(i, "valor_minimo").ToString) Then
                                            faturamentoMinimoFornecedor = grdViewFornecedoresCotacao.GetRowCellValue(i, "valor_minimo").ToString
                                        Else
                                            faturamentoMinimoFornecedor = 0
                                        End If
                                        Exit For
                                    End If
                                Next
                            End If

                            e.TotalValue = faturamentoMinimoFornecedor
                        Else
                            e.TotalValue = 0
                        End If
                    Case 5
                        ' Continuing the example, a total of 95 against a minimum of 120 gives
                        ' -25. Both shared values are then cleared so the next supplier column
                        ' starts from zero.
                        diferencaFornecedor = valorTotalFornecedor - faturamentoMinimoFornecedor

                        e.TotalValue = diferencaFornecedor
                        valorTotalFornecedor = 0
                        faturamentoMinimoFornecedor = 0
                End Select
            End If
        Catch ex As Exception
            ' Unlike the validators, summary errors are shown to the user.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Highlights, in dark green, the winning supplier's price when it is positive. Notes columns
    ''' are left out even when their field name contains "|".
    ''' </summary>
    Private Sub grdViewProdutos_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutos.RowCellStyle
        Try
            If grdViewProdutos.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub


            If InStr(e.Column.FieldName, "|") > 0 And InStr(e.Column.FieldName, "Obs:") = 0 Then
                If IsNumeric(e.CellValue) Then
                    If CDbl(e.CellValue) > 0 Then
                        If grdViewProdutos.GetRowCellValue(e.RowHandle, "Vencedor").ToString = e.Column.FieldName Then

                            e.Appearance.BackColor = Color.DarkGreen
                            e.Appearance.ForeColor = Color.White
                        End If
                    End If
                End If
            End If
            ' Compared by caption, not field name, so renaming a caption removes the yellow
            ' marking.
            If e.Column.Caption = "Qtd. Compra" Or e.Column.Caption = "Obs." Then
                e.Appearance.BackColor = Color.LightYellow
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnEmailEnvio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEmailEnvio.ItemClick
        EnviarCotacaoEmail()
    End Sub

    Private Sub btnVerificarPreenchimento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVerificarPreenchimento.ItemClick
        VerificarPreenchimentoCotacao()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub tabControlCotacao_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabControlCotacao.SelectedPageChanged
        ' The tab's caption text is passed as is, so the receiving routine gets display text
        ' rather than an identifier.
        TabSelecionadaCotacao(e.Page.Text)
    End Sub

    Private Sub grdControlFornecedoresCotacao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFornecedoresCotacao.KeyDown
        ' The Delete key in the suppliers grid removes a supplier from the quotation.
        If e.KeyCode = Keys.Delete Then
            ExcluirFornecedorCotacao()
        End If
    End Sub

    Private Sub btnFinalizarCotacao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnFinalizarCotacao.ItemClick
        FinalizarCotacao()
    End Sub

    Private Sub grdViewFornecedoresCotacao_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewFornecedoresCotacao.RowCellStyle
        Try
            If e.RowHandle < 0 Then Exit Sub
            ' Marks the supplier terms columns in light yellow, matched by caption.
            If e.Column.Caption = "Valor Mínimo" Or e.Column.Caption = "Forma de Pagamento" Or e.Column.Caption = "Dias de Entrega" Or e.Column.Caption = "Bonificada" Or e.Column.Caption = "Observação" Or e.Column.Caption = "Contato" Or e.Column.Caption = "Email" Or e.Column.Caption = "Telefone" Then
                e.Appearance.BackColor = Color.LightYellow
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        ' The Delete key in the products grid removes a product.
        If e.KeyCode = Keys.Delete Then
            ExcluiProduto()
        End If
    End Sub

    Private Sub btnNovaCotacao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovaCotacao.ItemClick
        NovoForm()
    End Sub

    Private Sub btnExcluirCotacao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExcluirCotacao.ItemClick
        ExcluirCotacao()
    End Sub

    Private Sub tabGrupoOpcao_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGrupoOpcao.SelectedPageChanged
        OcultaBotoesOperacao(e.Page.Text)
    End Sub

    Private Sub grdControlCotacaoPendente_Click(sender As Object, e As EventArgs) Handles grdControlCotacaoPendente.Click
        ' A click reloads the products of the pending quotation under the current row.
        CarregaCotacaoPendenteProduto()

    End Sub

    Private Sub grdControlCotacaoPendente_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCotacaoPendente.KeyUp
        ' Handled on KeyUp so the grid has already moved focus to the new row when the reload
        ' reads it.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaCotacaoPendenteProduto()
        End If
    End Sub

    Private Sub grdControlFornecedoresSeparacao_Click(sender As Object, e As EventArgs) Handles grdControlFornecedoresSeparacao.Click
        CarregaProdutoSeparacaoFornecedores()
    End Sub

    Private Sub grdControlFornecedoresSeparacao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFornecedoresSeparacao.KeyUp
        ' Same KeyUp timing as the pending-quotation grid, so arrow navigation reloads for the
        ' newly focused supplier.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutoSeparacaoFornecedores()
        End If
    End Sub

    Private Sub btnImprimirListagemCompleta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirListagemCompleta.ItemClick
        ' Full listing, with the first flag False. The winners-only button below passes True for
        ' the same flag.
        ImprimirListagem(False, True)
    End Sub

    Private Sub btnImprimirSomenteVencedoresLancamento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirSomenteVencedoresLancamento.ItemClick
        ImprimirListagem(True, True)
    End Sub

    Private Sub btnImprimirResumoEmpresas_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirResumoEmpresas.ItemClick
        ImprimirResumoProdutosSeparacao()
    End Sub

    Private Sub grdViewFornecedoresSeparacao_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewFornecedoresSeparacao.RowCellStyle
        Try
            If grdViewFornecedoresSeparacao.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub

            If e.Column.FieldName = "diferenca" Then
                ' The difference is coloured only when the supplier has a positive minimum
                ' billing, so suppliers without a minimum stay unstyled.
                If IsNothing(grdViewFornecedoresSeparacao.GetRowCellValue(e.RowHandle, "faturamento_minimo")) = True Then Exit Sub
                If IsNumeric(grdViewFornecedoresSeparacao.GetRowCellValue(e.RowHandle, "faturamento_minimo").ToString) = True Then
                    If CDbl(grdViewFornecedoresSeparacao.GetRowCellValue(e.RowHandle, "faturamento_minimo").ToString) > 0 Then

                        ' Green means the separated value meets or exceeds the minimum, and red
                        ' means it falls short.
                        If CDbl(e.CellValue) >= 0 Then
                            e.Appearance.BackColor = Color.DarkGreen
                            e.Appearance.ForeColor = Color.White
                        Else
                            e.Appearance.BackColor = Color.DarkRed
                            e.Appearance.ForeColor = Color.White
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdViewProdutosSeparacao_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewProdutosSeparacao.RowCellStyle
        Try
            If grdViewProdutosSeparacao.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub

            If e.Column.FieldName = "Qtd. Pendente" Then
                If IsNumeric(e.CellValue) Then
                    ' A pending quantity of zero is green because nothing is left to separate. Any
                    ' other numeric value is red.
                    If e.CellValue = 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If

            End If

            If e.Column.FieldName = "Qtd. Separação" Then
                e.Appearance.BackColor = Color.LightYellow
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdControlEmpresas_Click(sender As Object, e As EventArgs) Handles grdControlEmpresas.Click
        ' The supplier products are reloaded before the per-company summary for the clicked
        ' company.
        CarregaProdutoSeparacaoFornecedores()
        CarregaResumoSeparaPorEmpresa()
    End Sub

End Class
