' Handles keyboard, toolbar and grid events of the purchase-quotation form and passes each one to
' the form's loading, analysis and editing methods. Arrow and page keys in a master grid reload
' the grids that depend on it: quotations reload orders and their products, orders reload their
' products, and authorized quotations reload their products. Both analysis buttons follow one
' sequence: open the progress bar, run the analysis, save each row's winner through
' AlteraVencedorCotacao, reset vUltimaAnaliseRodadaFornecedor and close the bar. Handlers that
' wrap their work in Try send caught errors to GravaErroGeral. Product purchase history loads on a
' background worker, and its completion handler fills the grid only when that work succeeded.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Drawing

Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtPalavraPesquisa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPalavraPesquisa.KeyDown
        Try
            ' Enter runs the search. The quotations grid is reloaded, and the order and
            ' order-product grids are emptied so they show no rows until a quotation is navigated
            ' to again.
            If e.KeyCode = Keys.Enter Then
                CarregaInformacoesGrdCotacoesRealizados()
                grdControlPedidosRealizados.DataSource = Nothing
                grdControlProdutosPedidosRealizados.DataSource = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has processed the key. Only navigation keys trigger the
    ''' reload, so typing in the grid does not requery the dependent grids.
    ''' </summary>
    Private Sub grdControlCotacoesRealizados_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlCotacoesRealizados.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                ' Orders are loaded before their products. This handler passes False to the
                ' products loader, while the orders grid's handler passes True.
                CarregaInformacoesGrdPedidosRealizados()
                CarregaInformacoesGrdProdutosPedidosRealizados(False)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub btnAnalizarProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnalisarProduto.ItemClick
        Try


            ' The shared utility object is created on first use, so the progress bar works even
            ' when nothing else has created it yet.
            If IsNothing(Utilitario) Then
                Utilitario = New cls_utilitarios
            End If

            Utilitario.BarraProgressoInicializa(Me)
            Utilitario.BarraProgressoEditaValor(2, 1, "Analisando cotação aguarde...")

            ' Runs before the loop, which then reads each row's Vencedor value as it stands after
            ' the analysis.
            AnalizeCotacaoProduto(False)

            Dim idx As Integer = 0
            ' For an empty view iMax is -1 and the loop body never runs. For 3 rows, idx takes the
            ' values 0, 1 and 2.
            Dim iMax As Integer = grdViewProdutosCotacao.RowCount - 1


            For idx = 0 To iMax

                ' The winner column holds the name of the supplier's price column, so the supplier
                ' is looked up by that column before the winner is saved for the row's Id.
                AlteraVencedorCotacao(grdViewProdutosCotacao.GetRowCellValue(idx, "Id"), grdViewProdutosCotacao.GetRowCellValue(idx, "Vencedor"), CodigoFornecedorVencedor(grdViewProdutosCotacao.GetRowCellValue(idx, "Vencedor")))

            Next

            ' Reset after every run started from these buttons, whichever analysis was used.
            vUltimaAnaliseRodadaFornecedor = False

            Utilitario.BarraProgressoFecha()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub btnAnalisarFornecedor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnalisarFornecedor.ItemClick
        Try


            If IsNothing(Utilitario) Then
                Utilitario = New cls_utilitarios
            End If

            Utilitario.BarraProgressoInicializa(Me)
            Utilitario.BarraProgressoEditaValor(2, 1, "Analisando cotação aguarde...")

            ' This call is the only difference from the product-analysis handler. The progress
            ' bar, the per-row save and the flag reset are the same.
            AnalizeCotacaoFornecedor(False, False)

            Dim idx As Integer = 0
            Dim iMax As Integer = grdViewProdutosCotacao.RowCount - 1

            For idx = 0 To iMax

                ' Same per-row save as the product analysis: the row Id, the winning column name,
                ' and the supplier code looked up from that name.
                AlteraVencedorCotacao(grdViewProdutosCotacao.GetRowCellValue(idx, "Id"), grdViewProdutosCotacao.GetRowCellValue(idx, "Vencedor"), CodigoFornecedorVencedor(grdViewProdutosCotacao.GetRowCellValue(idx, "Vencedor")))

            Next

            vUltimaAnaliseRodadaFornecedor = False

            Utilitario.BarraProgressoFecha()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnFinalizarPedidoAvulso_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarPedidoAvulso.ItemClick
        FinalizaCotacaoGeraPedido()
    End Sub

    Private Sub btnExpandirHistoricoCotacaoPendente_Click(sender As System.Object, e As System.EventArgs) Handles btnExpandirHistoricoCotacaoPendente.Click
        ExpandirHistoricoProdutosCotacaoPendente()
    End Sub

    Private Sub btnContrairHistoricoCotacaoPendente_Click(sender As System.Object, e As System.EventArgs) Handles btnContrairHistoricoCotacaoPendente.Click
        ContrairHistoricoProdutosCotacaoPendente()
    End Sub

    Private Sub btnExpandirHistoricoProdutosCotacaoFinalizada_Click(sender As System.Object, e As System.EventArgs) Handles btnExpandirHistoricoProdutosCotacaoFinalizada.Click
        ExpandirHistoricoProdutosCotacaoFinalizada()
    End Sub

    Private Sub btnContrairHistoricoProdutosCotacaoFinalizada_Click(sender As System.Object, e As System.EventArgs) Handles btnContrairHistoricoProdutosCotacaoFinalizada.Click
        ContrairHistoricoProdutosCotacaoFinalizada()
    End Sub

    Private Sub btnSeparaEmpresa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeparaEmpresa.ItemClick
        SeparaEmpresa()
    End Sub

    Private Sub btnHabilitarDesbilitar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilitarDesbilitar.ItemClick
        HabilitarDesabilitar()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyDown
        Try
            ' Enter runs the same item check that the generate-quotation button runs before
            ' loading the quotation.
            If e.KeyCode = Keys.Enter Then VerificarItensChecadosSolicitacao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub grdControlPedidosRealizados_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidosRealizados.KeyUp
        Try
            ' Moving through orders reloads only the products grid. True is passed here, where the
            ' quotations grid's handler passes False.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaInformacoesGrdProdutosPedidosRealizados(True)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub btnGeraCotacaoSolicitacao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraCotacaoSolicitacao.ItemClick
        Try
            ' The checked request items are verified first. If that call throws, the catch is
            ' reached and the quotation is not loaded from the request.
            VerificarItensChecadosSolicitacao()

            CarregaCotacaoDaSolicitacaoCompras()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Private Sub btnExcluirCotacao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirCotacao.ItemClick
        ExcluirCotacaoPendente()
    End Sub

    Private Sub grdControlCotacoesAutorizadas_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlCotacoesAutorizadas.KeyUp
        Try
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaInformacoesGrdProdutosCotacoesAutorizadas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlFavoritosProdutos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlFavoritosProdutos.KeyDown
        Try
            ' Delete removes the focused favourite product at once. This handler asks for no
            ' confirmation.
            If e.KeyCode = Keys.Delete Then
                ExcluirProdutoFavoritos()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlFavoritosFornecedores_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlFavoritosFornecedores.KeyDown
        Try
            ' Delete removes the focused favourite supplier at once, in the same way as the
            ' favourite products grid.
            If e.KeyCode = Keys.Delete Then
                ExcluirFornecedorFavoritos()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub grdViewProdutosCotacao_ValidatingEditor(sender As System.Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles grdViewProdutosCotacao.ValidatingEditor
        Try
            ' Validation is skipped when the view has no rows or no data row is focused.
            ' GetFocusedDataRow returns Nothing for rows such as group rows.
            If Me.grdViewProdutosCotacao.RowCount > 0 Then
                Dim LinhaFocada As DataRow = grdViewProdutosCotacao.GetFocusedDataRow

                If IsNothing(LinhaFocada) = False Then


                    Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                    ' Only the purchase-quantity column is checked, and only for products whose
                    ' purchase unit is not fractional.
                    If View.FocusedColumn.FieldName = "Qtd. Compra" Then

                        If ProdutoEFracionado(LinhaFocada.Item("Und. Compra").ToString) = False Then


                            If (IsNumeric(e.Value)) Then
                                Dim n As Integer
                                ' If the value parses as an integer, it is accepted. Otherwise
                                ' dots become commas and the text is split on commas: "2,5" gives
                                ' a fraction part of 5 and is rejected, while "3,0" gives 0 and
                                ' passes.
                                Dim IsNumber As Boolean = Integer.TryParse(e.Value, n)
                                Dim Valor() = Split(Replace(e.Value, ".", ","), ",")
                                If IsNumber = False Then
                                    If Valor(1) > 0 Then
                                        e.Valid = False
                                        View.SetColumnError(View.Columns("Qtd. Compra"), "esse produto não aceita valor fracionado.")


                                    End If
                                End If

                            Else
                                ' Non-numeric input, such as an empty cell, is rejected with a
                                ' prompt to enter a value.
                                e.Valid = False
                                View.SetColumnError(grdViewFornecedoresCotacao.Columns("Qtd. Compra"), "Informe um valor.")
                            End If
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdViewFavoritosProdutos_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewFavoritosProdutos.CellValueChanged
        Try
            If Me.grdViewFavoritosProdutos.RowCount > 0 Then
                Dim LinhaFocada As DataRow = grdViewFavoritosProdutos.GetFocusedDataRow

                If IsNothing(LinhaFocada) = False Then
                    ' Only edits to Obs are saved. The shared cotacaoCompraFavoritos object is
                    ' filled with the store, the product code, the new note and the favourites
                    ' title typed in txtTituloFavorito before the update is called.
                    If e.Column.FieldName = "Obs" Then
                        ' A failed update is shown to the user in a message box and ends the
                        ' handler, instead of going to GravaErroGeral.
                        Try
                            cotacaoCompraFavoritos.idloja = Idloja
                            cotacaoCompraFavoritos.codigo_produto = LinhaFocada.Item("Código").ToString
                            cotacaoCompraFavoritos.obs_produto = e.Value
                            cotacaoCompraFavoritos.titulo = txtTituloFavorito.Text
                            cotacaoCompraFavoritos.AlteraObservacaoProdutoFavorito()
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try
                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub grdViewFavoritosProdutos_ShownEditor(sender As Object, e As System.EventArgs) Handles grdViewFavoritosProdutos.ShownEditor
        Try
            ' Gives the in-place editor a light yellow background while a favourites cell is being
            ' edited.
            Me.grdViewFavoritosProdutos.ActiveEditor.Properties.Appearance.BackColor = Color.FromArgb(255, 255, 192)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub bgwHistoricoProduto_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwHistoricoProduto.DoWork
        Try

            ' This runs on the worker thread. Any exception is passed on to RunWorkerCompleted
            ' through e.Error, so the grid is not filled with partial data.
            carregaTableComprasProduto()

        Catch ex As Exception
            ' The rethrow lets BackgroundWorker put the exception into e.Error for
            ' RunWorkerCompleted, instead of logging it here.
            Throw
        End Try

    End Sub

    Private Sub bgwHistoricoProduto_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwHistoricoProduto.RunWorkerCompleted
        Try

            ' Rethrowing e.Error sends a failed background load into the catch below, so
            ' CarregaHistoricoTable runs only when the work finished without error.
            If Not IsNothing(e.Error) Then Throw e.Error
            CarregaHistoricoTable()

        Catch ex As Exception
            ' The user sees a fixed message, and the exception details are not passed to
            ' GravaErroGeral here.
            MsgBox("Erro no metodo de carre. operação não concluida.", MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the analysis of the current quotation. Any error handling lies inside
    ''' ImprimirAnaliseCotacao, because this handler has no Try block.
    ''' </summary>
    Private Sub btnImprimirAnaliseCotacao_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirAnaliseCotacao.ItemClick
        ImprimirAnaliseCotacao()
    End Sub

    Private Sub btnocultarGrafico_Click(sender As System.Object, e As System.EventArgs) Handles btnocultarGrafico.Click
        OcultarGraficoAnalise()
    End Sub

    ''' <summary>
    ''' Checks how far the quotation has been filled in. As with the other one-line handlers, errors
    ''' are not caught here.
    ''' </summary>
    Private Sub btnVerificaPreenchimento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVerificaPreenchimento.ItemClick
        VerificaPreenchimentoCotacao()
    End Sub

End Class
