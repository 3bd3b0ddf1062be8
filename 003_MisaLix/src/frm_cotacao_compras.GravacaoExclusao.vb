' Handles deleting and saving the items of a purchase quotation on this form: products, suppliers,
' a whole pending quotation, and each supplier's payment terms and delivery forecast. Each
' deleting routine first checks the text fields, then fills the fields of the shared CotacaoCompra
' object and calls one of its parameterless methods, so those fields must be set before each call.
' After a change, the affected grids are reloaded from storage rather than edited in place.
' Unexpected exceptions are caught by the outer Try blocks and passed to GravaErroGeral, so none
' of these routines throws to its caller.
Imports System.Data.OleDb
Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Exclusões"

    ''' <summary>
    ''' Deletes either the focused product or, when VerificarItensChecados reports checked rows,
    ''' every checked row instead. A focused row is still required in the checked case, even though
    ''' its values are only used for the single-product prompt.
    ''' </summary>
    Private Sub ExcluirProduto()
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                MsgBox("Informe um numero de cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The text is converted to a number for this comparison; the IsNumeric check just
            ' above guarantees the conversion succeeds.
            If txtNumeroCotacao.Text < 0 Then
                MsgBox("Informe um numero de cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewProdutosCotacao.RowCount <= 0 Then
                MsgBox("Informe os produtos da cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If

            Dim dtk As DataRow = grdViewProdutosCotacao.GetFocusedDataRow()
            If Not IsNothing(dtk) Then
                If VerificarItensChecados() = False Then
                    If MsgBox("Deseja realmente excluir o produto : " & dtk.Item("Código").ToString & " " & dtk.Item("Descrição").ToString & " ?", vbQuestion + vbDefaultButton2 + vbYesNo) = vbYes Then
                        ' ExcluiProdutoCotacao takes no arguments and reads these fields, so all
                        ' five must be assigned before it is called.
                        CotacaoCompra.IdLojaCadastro = Idloja
                        CotacaoCompra.numero_caixa = NumeroCaixa
                        CotacaoCompra.id = dtk.Item("Id").ToString
                        CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                        CotacaoCompra.fornecedores.codigo_produto = dtk.Item("Código").ToString
                        CotacaoCompra.ExcluiProdutoCotacao()
                    End If
                Else
                    If MsgBox("Existem vários itens selecionados, deseja excluir todos selecionados ?", vbQuestion + vbDefaultButton2 + vbYesNo) = vbYes Then
                        ' Each checked row gets its own call, and the shared fields are
                        ' overwritten every time. For example, with five rows where rows 1 and 3
                        ' are checked, exactly two deletions are sent, one per checked row.
                        For i As Integer = 0 To grdViewProdutosCotacao.RowCount - 1
                            If grdViewProdutosCotacao.GetRowCellValue(i, "Check") = True Then
                                CotacaoCompra.IdLojaCadastro = Idloja
                                CotacaoCompra.numero_caixa = NumeroCaixa
                                CotacaoCompra.id = grdViewProdutosCotacao.GetRowCellValue(i, "Id")
                                CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                                CotacaoCompra.fornecedores.codigo_produto = grdViewProdutosCotacao.GetRowCellValue(i, "Código")
                                CotacaoCompra.ExcluiProdutoCotacao()
                            End If
                        Next
                    End If
                End If
                ' The product grid is reloaded even when the user answers No, as long as a row had
                ' focus.
                CarregaInformacoesGrdProdutosCotacao(False, False)
                txtCodigoProdutoFornecedor.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused supplier from the quotation and then refreshes both the supplier grid
    ''' and the product grid.
    ''' </summary>
    Private Sub ExcluirFornecedores()
        Try
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                MsgBox("Informe um numero de cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If txtNumeroCotacao.Text < 0 Then
                MsgBox("Informe um numero de cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewProdutosCotacao.RowCount < 0 Then
                MsgBox("Informe os produtos da cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If

            ' The supplier to remove comes from the supplier grid, not from the product grid
            ' checked above.
            Dim dtk As DataRow = grdViewCotacaoFornecedores.GetFocusedDataRow()
            If IsNothing(dtk) Then Exit Sub
            If MsgBox("Deseja realmente excluir o fornecedor : " & dtk.Item("Código").ToString & " " & dtk.Item("Fantasia").ToString & " ?", vbQuestion + vbDefaultButton2 + vbYesNo) = vbYes Then
                CotacaoCompra.IdLojaCadastro = Idloja
                CotacaoCompra.numero_caixa = NumeroCaixa
                CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                CotacaoCompra.fornecedores.codigo_fornecedor = dtk.Item("Código").ToString

                ' A failure inside ExcluiFornecedorCotacao is shown to the user and ends the
                ' routine without reloading any grid. It is not passed to GravaErroGeral like the
                ' outer errors.
                Try
                    CotacaoCompra.ExcluiFornecedorCotacao()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try

                CarregaInformacoesGrdCotacaoFornecedor(False, False)
                ' The product grid is reloaded as well, so it reflects the quotation after the
                ' supplier was removed.
                CarregaInformacoesGrdProdutosCotacao(False, False)
                txtCodigoProdutoFornecedor.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Only tab pages 0 and 3 do anything here; any other selected tab returns silently. The
    ''' deletion itself is done through frm_motivo_exclusao, which the shared variables below tell
    ''' which quotation to remove.
    ''' </summary>
    Private Sub ExcluirCotacaoPendente()
        Try
            If tabControlCotacao.SelectedTabPageIndex = 0 Then
                If grdViewCotacoesPendentes.RowCount > 0 Then
                    Dim dtk As DataRow = grdViewCotacoesPendentes.GetFocusedDataRow()
                    If Not IsNothing(dtk) Then
                        If MsgBox("Deseja realmente Excluir a Cotação de Nº " & dtk.Item("Nº da Cotação") & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then
                            'MOTIVO EXCLUSAO
                            FormChamaMotivoExclusao = "COTACAO COMPRA"
                            vNumeroCotacaoExclusao = dtk.Item("Nº da Cotação")
                            frm_motivo_exclusao.ShowDialog()

                            ' The pending-quotation grids are reloaded after the dialog closes,
                            ' whether or not the quotation was actually removed.
                            CarregaInformacoesGrdCotacoesPendentes()
                            CarregaInformacoesGrdProdutosCotacaoPendente()
                        End If
                    End If
                End If
            ElseIf tabControlCotacao.SelectedTabPageIndex = 3 Then
                If Not IsNumeric(txtNumeroCotacao.Text) Then
                    MsgBox("Favor informar o numero da cotação valido.", MsgBoxStyle.Critical, "Gw")
                    txtCodigoProdutoFornecedor.Focus()
                    Exit Sub
                End If
                If MsgBox("Deseja realmente Excluir a Cotação de Nº " & txtNumeroCotacao.Text & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbYes Then
                    'MOTIVO EXCLUSAO
                    FormChamaMotivoExclusao = "COTACAO COMPRA"
                    vNumeroCotacaoExclusao = txtNumeroCotacao.Text
                    frm_motivo_exclusao.ShowDialog()

                    ' On the editing tab the form is reset with Novo(True) only if cotacaoExcluida
                    ' confirms the quotation is gone. If the dialog was cancelled, the current
                    ' quotation stays on screen.
                    If CotacaoCompra.cotacaoExcluida(txtNumeroCotacao.Text) Then
                        CarregaInformacoesGrdCotacoesPendentes()
                        CarregaInformacoesGrdProdutosCotacaoPendente()
                        Novo(True)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' For each row of the supplier grid, saves that supplier's payment form against the current
    ''' quotation number. An exception stops the loop at that row, and the rows before it stay
    ''' saved.
    ''' </summary>
    Private Sub GravaFormasPagamento()
        Try
            For i As Integer = 0 To grdViewCotacaoFornecedores.RowCount - 1
                AlteraDiasPagamento(txtNumeroCotacao.Text, grdViewCotacaoFornecedores.GetRowCellValue(i, "Código"), grdViewCotacaoFornecedores.GetRowCellValue(i, "Forma Pagamento"))
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as GravaFormasPagamento, but saves each supplier's expected delivery
    ''' date.
    ''' </summary>
    Private Sub GravaDataPrevisao()
        Try
            For i As Integer = 0 To grdViewCotacaoFornecedores.RowCount - 1
                AlteraDataPrevisao(txtNumeroCotacao.Text, grdViewCotacaoFornecedores.GetRowCellValue(i, "Código"), grdViewCotacaoFornecedores.GetRowCellValue(i, "Previsão de Entrega"))
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds the product typed in the shared code and description fields to the quotation, using the
    ''' product's last known price. Any failed check clears the product fields before returning.
    ''' </summary>
    Private Sub GravarProduto()
        Try
            If Not IsNumeric(txtCodigoSetorEstoque.Text) Then
                MsgBox("Informe o setor de estoque do produto. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                limpaCamposProduto()
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtCodigoProdutoFornecedor.Text) Then
                MsgBox("Informe o código do produto. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                limpaCamposProduto()
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If
            If txtDescricaoProdutoFornecedor.Text = "" Then
                MsgBox("Produto informado não cadastrado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                limpaCamposProduto()
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If
            ' An invalid or non-positive quantity falls back to 1 instead of stopping the save.
            ' For example, "abc", "0" and "-2" all become 1.
            If Not IsNumeric(txtQuantidade.Text) Then
                txtQuantidade.Text = 1
            End If
            If txtQuantidade.Text <= 0 Then
                txtQuantidade.Text = 1
            End If

            ' The quotation number is checked only after this call, so the field must hold a
            ' number once CarregaVariaveisGravaProduto returns.
            CarregaVariaveisGravaProduto(txtCodigoProdutoFornecedor.Text, txtDescricaoProdutoFornecedor.Text, txtDescricaoEstoque.Text, txtTipoQtd.Text, txtQuantidade.Text, ObterUltimoPrecoProduto(txtCodigoProdutoFornecedor.Text))
            If Not IsNumeric(txtNumeroCotacao.Text) Then
                MsgBox("Erro ao gerar o numero da cotação!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Utilitario is created on first use and reused afterwards. The progress bar stays
            ' open while both grids are reloaded.
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios
            Utilitario.BarraProgressoInicializa(Me)
            Utilitario.BarraProgressoEditaValor(2, 1, "Carregando listagem aguarde... ")
            Dim CodigoProduto As Double = txtCodigoProdutoFornecedor.Text
            CarregaInformacoesGrdProdutosCotacao(False, False)
            CarregaInformacoesGrdCotacoesPendentes()
            limpaCamposProduto()
            Utilitario.BarraProgressoFecha()

            txtCodigoProdutoFornecedor.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds a supplier to the quotation using the same code and description text boxes that
    ''' GravarProduto uses for products. A quotation must already contain at least one product
    ''' before a supplier can be added.
    ''' </summary>
    Private Sub GravarFornecedor()
        Try
            If Not IsNumeric(txtCodigoProdutoFornecedor.Text) Then
                MsgBox("Informe o fornecedor. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If
            If txtDescricaoProdutoFornecedor.Text = "" Then
                MsgBox("Código de fornecedor informado não cadastrado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If

            If grdViewProdutosCotacao.RowCount <= 0 Then
                MsgBox("Não existem itens informados na cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                ' Resets the combo box to index 0 before clearing the shared fields.
                cboFornecedorProduto.SelectedIndex = 0
                limpaCamposProduto()
                txtCodigoProdutoFornecedor.Focus()
                Exit Sub
            End If

            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios
            Utilitario.BarraProgressoInicializa(Me)
            Utilitario.BarraProgressoEditaValor(2, 1, "Gravando fornecedor aguarde...")
            ' The third argument is passed as Nothing. Afterwards both grids are reloaded so the
            ' supplier and product lists match what is stored.
            CarregaVariaveisGravaFornecedor(txtCodigoProdutoFornecedor.Text, txtDescricaoProdutoFornecedor.Text, Nothing)
            CarregaInformacoesGrdCotacaoFornecedor(False, False)
            CarregaInformacoesGrdProdutosCotacao(False, False)
            limpaCamposProduto()
            Utilitario.BarraProgressoFecha()
            txtCodigoProdutoFornecedor.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub
#End Region

End Class
