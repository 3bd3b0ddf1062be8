' Handles a stock-transfer entry tied to a budget (orcamento). The user picks a budget, a company,
' a stock sector and a sub-stock, then looks up a product to see its units, factor, the quantity
' already posted and the available stock. CarregaDadosOrcamentoForm fills the customer labels and
' refills the sub-stock combo, and ConsultaProdutoCadadstro will not run until budget, company and
' sector are set. The methods share the form-level fields orcamento, produto, estoque and
' utilitarios, which are created for one operation and set back to Nothing when it ends.
' FinalizarLancamento posts the entry and resets the screen through NovoForm.
Partial Public Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Clears the customer labels both when the number is not numeric and when the load fails.
    ''' Other methods test an empty lblFantasia to tell that no valid budget is selected, so these
    ''' clears also block product lookups and finalization.
    ''' </summary>
    Public Sub CarregaDadosOrcamentoForm()
        Try
            If IsNumeric(txtNumeroOrcamento.Text) = True Then
                Try

                    orcamento = New cls_orcamento
                    orcamento.IdLojaCadastro = idloja
                    orcamento.NumeroOrcamento = txtNumeroOrcamento.Text
                    ' The sub-stock combo is refilled only when the budget loads; on failure it
                    ' keeps the items from the previous budget.
                    If orcamento.CarregaVariaveisOrcamento(True, False) = True Then
                        lblFantasia.Text = orcamento.Cliente.NomeFantasia
                        lblRazao.Text = orcamento.Cliente.SobrenomeRazaoSocial
                        lblDataOrcamento.Text = orcamento.DataOrcamento
                        CarregaComboSetor()
                    Else
                        lblFantasia.Text = ""
                        lblRazao.Text = ""
                        lblDataOrcamento.Text = ""
                    End If

                    ' CarregaComboSetor has already replaced and released orcamento by this point,
                    ' so this only makes sure the field ends as Nothing.
                    orcamento = Nothing
                Catch ex As Exception
                    orcamento = Nothing

                    ' Load errors are shown to the user here, and the labels keep whatever they
                    ' held before. Only errors outside this inner block reach the outer handler,
                    ' which logs them through GravaErroGeral.
                    MsgBox(ex.Message, vbCritical, "Gw")
                End Try
            Else
                lblFantasia.Text = ""
                lblRazao.Text = ""
                lblDataOrcamento.Text = ""
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' By default the typed product code is kept, so a code that found no product can be corrected.
    ''' Passing True also blanks the code. Resetting produtoFracionado stops a flag from an earlier
    ''' product carrying over to the next one.
    ''' </summary>
    Public Sub LimpaCamposProduto(Optional codigoTambem As Boolean = False)
        Try
            If codigoTambem = True Then
                txtCodigoProduto.Text = ""
            End If

            lblQtdLancada.Text = ""
            produtoFracionado = False

            lblDescricaoProduto.Text = ""
            lblValorUnitario.Text = ""
            lblFator.Text = ""
            lblEstoque.Text = ""

            txtQtdCompra.Text = ""
            txtQtdVenda.Text = ""

            lblUndCompra.Text = ""
            lblUndVenda.Text = ""

            lblQtdTotal.Text = ""

            txtCodigoProduto.Select()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' When ocultarBarra is True, as in the call from CarregaCamposItemSelecionado, no progress bar
    ''' is created and utilitarios is never touched.
    ''' </summary>
    Public Sub ConsultaProdutoCadadstro(Optional ocultarBarra As Boolean = False)
        Try
            If IsNumeric(txtCodigoProduto.Text) = True Then
                Try

                    ' The checks run in order: budget, then company, then sector. Each failure
                    ' clears the product code and moves focus to the missing field, so the user
                    ' fixes one prerequisite at a time.
                    If IsNumeric(txtNumeroOrcamento.Text) = False Or lblFantasia.Text = "" Then
                        MsgBox("Necessário selecionar o orçamento!", vbCritical, "Gw")
                        txtCodigoProduto.Text = ""
                        txtNumeroOrcamento.Focus()
                        Exit Sub
                    End If

                    If IsNumeric(txtCodigoEmpresa.Text) = False Or lblFantasiaEmpresa.Text = "" Then
                        MsgBox("Necessário selecionar a empresa,operação cancelada!", vbCritical, "Gw")
                        txtCodigoProduto.Text = ""
                        txtCodigoEmpresa.Focus()
                        Exit Sub
                    End If

                    If txtSetorEstoque.Text = "" Then
                        MsgBox("Necessário selecionar o setor do estoque!", vbCritical, "Gw")
                        txtCodigoProduto.Text = ""
                        txtSetorEstoque.Focus()

                        Exit Sub
                    End If

                    ' Starts as True, but the value only matters after a successful product load;
                    ' a failed load takes the LimpaCamposProduto(False) branch instead.
                    Dim produtoPossuiFichaTecnica As Boolean = True

                    If ocultarBarra = False Then
                        utilitarios = New cls_utilitarios
                    End If

                    orcamento = New cls_orcamento
                    produto = New cls_produto_venda

                    produto.IdLojaCadastro = txtCodigoEmpresa.Text
                    produto.CodigoProduto = txtCodigoProduto.Text

                    If ocultarBarra = False Then
                        utilitarios.BarraProgressoInicializa(Me)
                        utilitarios.BarraProgressoEditaValor(2, 1, "Consultando produto...")
                    End If

                    If produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") = True Then
                        ' A product with a technical sheet is rejected unless it is flagged
                        ' Producao, which makes it count as having no sheet. Rejected products
                        ' clear every field, including the code.
                        produtoPossuiFichaTecnica = produto.VerificaProdutoComFichaTecnica
                        If produtoPossuiFichaTecnica = True Then
                            If produto.Producao = True Then
                                produtoPossuiFichaTecnica = False
                            End If
                        End If

                        If produtoPossuiFichaTecnica = False Then
                            ' The fraction flag is derived from the purchase unit and kept in the
                            ' form-level field.
                            If ProdutoEFracionado(produto.UnidadeCompra) = True Then
                                produtoFracionado = True
                            Else
                                produtoFracionado = False
                            End If

                            lblDescricaoProduto.Text = produto.DescricaoProduto

                            ' The unit price is the purchase price divided by the factor. For
                            ' example, a price of 12 with factor 6 shows 2.00 per sale unit. A
                            ' price of zero or less is shown as it is, without dividing.
                            If produto.PrecoCompra > 0 Then
                                lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoCompra / produto.FatorProduto)
                            Else
                                lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoCompra)
                            End If

                            ' These six values identify the transfer: company, product, sector,
                            ' direction, budget and sub-stock. If the query returns True,
                            ' QtdTotalVenda holds the quantity already posted; otherwise 0 is
                            ' shown.
                            orcamento.IdLojaCadastro = idloja
                            orcamento.Transferencia.CodigoEmpresaEstoque = txtCodigoEmpresa.Text
                            orcamento.Transferencia.codigoProduto = txtCodigoProduto.Text
                            orcamento.Transferencia.SetorEstoque = txtSetorEstoque.Text
                            ' Index 0 of optEstoque maps to ENTRADA and any other index to SAIDA.
                            ' CarregaProdutosLancamento and FinalizarLancamento use the same
                            ' mapping.
                            If optEstoque.SelectedIndex = 0 Then
                                orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.ENTRADA
                            Else
                                orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.SAIDA
                            End If
                            orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                            orcamento.Transferencia.SubEstoque = cmbSubEstoque.Text

                            If orcamento.ObterEstoqueTransfenciaSubEstoque = True Then
                                lblQtdLancada.Text = orcamento.Transferencia.QtdTotalVenda
                            Else
                                lblQtdLancada.Text = 0
                            End If

                            lblFator.Text = produto.FatorProduto

                            lblUndCompra.Text = produto.UnidadeCompra
                            lblUndVenda.Text = produto.UnidadeVenda

                            estoque = New cls_historico_estoque
                            estoque.Produto.IdLojaCadastro = txtCodigoEmpresa.Text
                            estoque.Produto.CodigoProduto = txtCodigoProduto.Text
                            ' The stock shown depends on the direction. For an entry, it comes
                            ' from the product's stock history at the operation date, sector and
                            ' company. For an exit, the same sub-stock transfer query used for
                            ' lblQtdLancada runs again.
                            If optEstoque.SelectedIndex = 0 Then
                                estoque.ObterQtdProdutoNovo(txtCodigoProduto.Text, dtpDataOperacao.EditValue, txtSetorEstoque.Text, txtCodigoEmpresa.Text)
                                lblEstoque.Text = estoque.Produto.QtdUndVenda
                            Else
                                orcamento.Transferencia.SubEstoque = cmbSubEstoque.Text
                                orcamento.ObterEstoqueTransfenciaSubEstoque()
                                lblEstoque.Text = orcamento.Transferencia.QtdTotalVenda
                            End If
                        Else
                            Call LimpaCamposProduto(True)
                        End If
                    Else
                        Call LimpaCamposProduto(False)
                    End If

                    ' The bar is closed only when this call opened it.
                    If ocultarBarra = False Then
                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing

                    End If

                    orcamento = Nothing
                    estoque = Nothing
                    produto = Nothing

                    ' Focus moves to the purchase quantity only when a product was actually
                    ' loaded.
                    If lblDescricaoProduto.Text <> "" Then
                        txtQtdCompra.Focus()
                    End If

                Catch ex As Exception
                    orcamento = Nothing

                    ' As in the normal path, the bar is closed only if this call created it; the
                    ' other fields are released and the message is shown.
                    If ocultarBarra = False Then
                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing
                    End If

                    estoque = Nothing
                    produto = Nothing

                    MsgBox(ex.Message, vbCritical, "Gw")
                End Try
            Else
                ' A non-numeric code clears all product fields, including the code itself.
                Call LimpaCamposProduto(True)
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' A non-numeric code blanks the company label. Product lookup and sector selection test that
    ''' label, so they refuse to run until a valid company is entered.
    ''' </summary>
    Public Sub ConsultaEmpresa()

        Try
            Try
                If IsNumeric(txtCodigoEmpresa.Text) = True Then
                    utilitarios = New cls_utilitarios
                    lblFantasiaEmpresa.Text = utilitarios.ObterNomeEmpresaPeloCodigoInformado(txtCodigoEmpresa.Text)
                    utilitarios = Nothing
                Else
                    lblFantasiaEmpresa.Text = ""
                End If
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Public Sub AbreConsultaSetorEstoque()
        Try
            If IsNumeric(txtCodigoEmpresa.Text) = False Or lblFantasiaEmpresa.Text = "" Then
                MsgBox("Necessário selecionar a empresa,operação cancelada!", vbCritical, "Gw")
                txtCodigoEmpresa.Focus()
                Exit Sub
            End If

            ' The restriction flag and the two shared values are set before the modal dialog
            ' opens. The flag is switched off again once the dialog closes.
            configuracaoSistema.Operacoes.EstoqueSetorRestringir = True

            FormSetorEstoqueLoja = txtCodigoEmpresa.Text
            FormSetorEstoque = "LANCAMENTO PRODUTO ORCAMENTO"

            frm_seleciona_setor_estoque.ShowDialog()

            txtSetorEstoque.Focus()

            configuracaoSistema.Operacoes.EstoqueSetorRestringir = False

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the sub-stock list from the descricao column returned by CarregaListagemEstoque.
    ''' The combo is emptied first, so a non-numeric budget leaves it blank.
    ''' </summary>
    Public Sub CarregaComboSetor()
        Try
            Try
                cmbSubEstoque.Properties.Items.Clear()
                cmbSubEstoque.Text = ""

                If IsNumeric(txtNumeroOrcamento.Text) = True Then
                    orcamento = New cls_orcamento
                    orcamento.IdLojaCadastro = idloja
                    orcamento.NumeroOrcamento = txtNumeroOrcamento.Text

                    Dim dtbOrcamento As DataTable = New DataTable
                    dtbOrcamento = orcamento.CarregaListagemEstoque

                    For i = 0 To dtbOrcamento.Rows.Count - 1
                        cmbSubEstoque.Properties.Items.Add(dtbOrcamento.Rows(i).Item("descricao").ToString)
                        ' Text is set on every row, so the last row stays selected. For example,
                        ' rows A, B and C leave C showing. An empty table leaves the text blank.
                        cmbSubEstoque.Text = dtbOrcamento.Rows(i).Item("descricao").ToString
                    Next

                    orcamento = Nothing
                End If

            Catch ex As Exception
                orcamento = Nothing

                MsgBox(ex.Message, vbCritical, "Gw")
            End Try
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Passing True enables the header fields (budget, date, direction, company, sector,
    ''' sub-stock), and False locks them.
    ''' </summary>
    Public Sub DesabilitaCamposLancamento(valorCampo As Boolean)
        Try
            txtNumeroOrcamento.Enabled = valorCampo
            dtpDataOperacao.Enabled = valorCampo
            optEstoque.Enabled = valorCampo
            txtCodigoEmpresa.Enabled = valorCampo
            txtSetorEstoque.Enabled = valorCampo
            cmbSubEstoque.Enabled = valorCampo
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Non-numeric fields count as 0, and the factor defaults to 1, as does any factor of zero or
    ''' less. The total is purchase quantity times factor plus sale quantity. For example, 2 with
    ''' factor 12 plus 5 gives 29, formatted with four decimals.
    ''' </summary>
    Public Sub CalculaQtdInformada()
        Try
            Dim qtdComprada = CDbl(IIf(IsNumeric(txtQtdCompra.Text) = True, txtQtdCompra.Text, 0))
            Dim qtdVendida = CDbl(IIf(IsNumeric(txtQtdVenda.Text) = True, txtQtdVenda.Text, 0))
            Dim qtdEstoque = CDbl(IIf(IsNumeric(lblEstoque.Text) = True, lblEstoque.Text, 0))
            Dim fatorProduto = CDbl(IIf(IsNumeric(lblFator.Text) = True, lblFator.Text, 1))

            If fatorProduto <= 0 Then
                fatorProduto = 1
            End If

            qtdComprada = qtdComprada * fatorProduto
            lblQtdTotal.Text = FormataMoedaBrasil4CasasDecimais(qtdComprada + qtdVendida)

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Detaches every grid before reloading the listings, so no stale data stays bound while the
    ''' Carrega calls run.
    ''' </summary>
    Public Sub NovoForm()
        Try

            grdControlSolicitacoesPendentes.DataSource = Nothing
            grdControlProdutosSolicitacaoPendente.DataSource = Nothing
            grdControlProdutosPendentes.DataSource = Nothing

            grdControlProdutosSolicitacaoPendente.DataSource = Nothing
            grdControlFinalizados.DataSource = Nothing
            grdControlDetalhes.DataSource = Nothing
            grdControlResumo.DataSource = Nothing

            Call CarregaListagemSolicitacoesRealizadas()

            cmbSubEstoque.Properties.Items.Clear()
            cmbSubEstoque.Text = ""

            grdControlProdutosPendentes.DataSource = Nothing

            ' The company caption comes from the licence module, not from the company typed in the
            ' form.
            lblEmpresa.Caption = mdllicenca.NomeFantasia
            Call CarregaOrcamentosFinalizados()
            Call CarregaLancamentoFinalizados()
            Call CarregaLancamentoFinalizadosDetalheProduto()
            Call CarregaResumoOrcamento()
            Call CarregarOrcamentoPendente()
            Call CarregarOrcamentoPendenteProdutos()

            Call DesabilitaCampoOpcaoOrcamento()

            ' Re-enables the header fields so a new budget and sector can be chosen.
            Call DesabilitaCamposLancamento(True)

            lblNumeroLancamento.Text = ""
            txtNumeroOrcamento.Text = ""
            lblFantasia.Text = ""
            lblRazao.Text = ""
            ' The operation date resets to the current date and time.
            dtpDataOperacao.EditValue = Date.Now
            txtCodigoEmpresa.Text = ""
            lblFantasiaEmpresa.Text = ""
            txtSetorEstoque.Text = ""

            Call LimpaCamposProduto(True)
            grdControlProdutoLancamento.DataSource = Nothing

            ' The launch tab is shown and MovimentacaoTab runs before focus goes to the budget
            ' number.
            Me.abaLancamento.Show()
            Call MovimentacaoTab()
            txtNumeroOrcamento.Focus()

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid is cleared first, so it stays empty when the launch number, the budget number or
    ''' the loaded customer is missing.
    ''' </summary>
    Public Sub CarregaProdutosLancamento()

        Try
            grdControlProdutoLancamento.DataSource = Nothing

            If IsNumeric(lblNumeroLancamento.Text) = True And IsNumeric(txtNumeroOrcamento.Text) = True And lblFantasia.Text <> "" Then
                Try
                    orcamento = New cls_orcamento

                    orcamento.Transferencia.NumeroLancamento = lblNumeroLancamento.Text
                    orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                    If optEstoque.SelectedIndex = 0 Then
                        orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.ENTRADA
                    Else
                        orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.SAIDA
                    End If
                    orcamento.IdLojaCadastro = idloja
                    ' Columns are fitted after binding so they match the loaded data.
                    grdControlProdutoLancamento.DataSource = orcamento.CarregaTransferenciaLancamento
                    grdViewProdutoLancamento.BestFitColumns()
                    orcamento = Nothing
                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                End Try
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Finalizing needs at least one product row, a numeric launch number, a numeric budget and a
    ''' loaded customer. Otherwise nothing happens and no message is shown.
    ''' </summary>
    Public Sub FinalizarLancamento()
        Try
            If grdViewProdutoLancamento.RowCount > 0 And IsNumeric(lblNumeroLancamento.Text) = True And IsNumeric(txtNumeroOrcamento.Text) = True And lblFantasia.Text <> "" Then
                ' vbDefaultButton2 makes No the default answer, so pressing Enter does not
                ' confirm.
                If MsgBox("Você confirma o lançamento deste(s) produto(s)?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    Try
                        ' The form stays disabled while FinalizaTransferenciaProdutoOrcamento
                        ' runs, and it receives utilitarios so it can drive the progress bar.
                        Me.Enabled = False
                        utilitarios = New cls_utilitarios
                        utilitarios.BarraProgressoInicializa(Me)
                        orcamento = New cls_orcamento

                        orcamento.IdLojaCadastro = idloja
                        orcamento.Transferencia.NumeroLancamento = lblNumeroLancamento.Text

                        orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                        If optEstoque.SelectedIndex = 0 Then
                            orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.ENTRADA
                        Else
                            orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.SAIDA
                        End If

                        orcamento.FinalizaTransferenciaProdutoOrcamento(utilitarios)
                        orcamento = Nothing

                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing
                        Me.Enabled = True

                        MsgBox("Operação concluída com sucesso!", vbInformation + vbOKOnly, "Gw")
                        ' NovoForm runs only after success. On failure the form is re-enabled with
                        ' its fields intact, so the user can retry.
                        NovoForm()

                    Catch ex As Exception
                        Me.Enabled = True
                        utilitarios.BarraProgressoFecha()
                        utilitarios = Nothing
                        orcamento = Nothing
                        MsgBox(ex.Message, vbCritical, "Gw")
                    End Try
                End If
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused grid row back into the product fields. The lookup runs without a progress
    ''' bar.
    ''' </summary>
    Public Sub CarregaCamposItemSelecionado()
        Try
            If grdViewProdutoLancamento.RowCount > 0 Then
                Dim rowSelect As DataRow
                rowSelect = Me.grdViewProdutoLancamento.GetFocusedDataRow
                If IsNothing(rowSelect) = False Then

                    txtCodigoProduto.Text = rowSelect("codigo_produto").ToString

                    ' The lookup can exit or clear fields if the budget, company or sector is
                    ' missing, or if the product is rejected.
                    Call ConsultaProdutoCadadstro(True)

                    ' The quantities are copied after the lookup, so a lookup that clears the
                    ' product fields does not wipe the row's values.
                    txtQtdCompra.Text = rowSelect("qtd_compra").ToString
                    txtQtdVenda.Text = rowSelect("qtd_venda").ToString

                End If
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

End Class
