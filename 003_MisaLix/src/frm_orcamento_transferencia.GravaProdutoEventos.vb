' Validates the transfer header, loads the chosen product, checks stock and records one transfer
' item on a budget, and wires the form's keys, clicks and grid events to the form's other
' routines. GravaProduto reads every input from the form's controls and labels, fills the form
' fields orcamento, estoque and produto, and sets all of them, plus utilitarios, back to Nothing
' on each exit path after the product lookup starts. It also sets the produtoFracionado flag that
' the quantity key handlers read, and appends to ocorrenciaSolicitacao when stock is too low. A
' successful save writes the returned launch number back to lblNumeroLancamento, so later items
' join the same launch.
Imports Newtonsoft.Json.Linq
Imports MisaLix.ClassConsultaProduto
Imports MisaLix.ClassConsultaLista
Imports MisaLix.FormConsultaEmpresa
Imports MisaLix.FormFornecedor
Imports DevExpress.XtraGrid.Columns
Imports System
Imports DevExpress.Utils
Imports Boleto.Net
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.StyleSheetPrinting


Partial Public Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when an item was actually saved; exibirMsgEstoque = False suppresses the
    ''' stock message and focus change but still logs the shortfall in ocorrenciaSolicitacao.
    ''' </summary>
    Function GravaProduto(Optional ByVal exibirMsgEstoque As Boolean = True) As Boolean
        Try
            ' The header checks run in screen order and stop at the first failure, focusing the
            ' control to correct; a code is accepted only if its description label is also filled,
            ' meaning a lookup succeeded.
            If Not IsNumeric(txtNumeroOrcamento.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário selecionar o orçamento!", MsgBoxStyle.Critical, "Gw")
                txtNumeroOrcamento.Focus()
                GravaProduto = False
                Exit Function
            End If

            If Not IsDate(dtpDataOperacao.EditValue) Then
                MsgBox("Data da operação inválida!", MsgBoxStyle.Critical, "Gw")
                dtpDataOperacao.Focus()
                GravaProduto = False
                Exit Function
            End If

            If cmbSubEstoque.Text = "" Then
                MsgBox("Necessário informar o estoque do orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbSubEstoque.Focus()
                GravaProduto = False
                Exit Function
            End If

            If Not IsNumeric(txtCodigoEmpresa.Text) Or lblFantasiaEmpresa.Text = "" Then
                MsgBox("Necessário selecionar a empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoEmpresa.Focus()
                GravaProduto = False
                Exit Function
            End If

            If txtSetorEstoque.Text = "" Then
                MsgBox("Necessário selecionar o setor do estoque!", MsgBoxStyle.Critical, "Gw")
                txtSetorEstoque.Focus()
                GravaProduto = False
                Exit Function
            End If

            If Not IsNumeric(txtCodigoProduto.Text) Or lblDescricaoProduto.Text = "" Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                GravaProduto = False
                Exit Function
            End If

            ' The total quantity is read from lblQtdTotal, not from the two typed fields, but
            ' focus goes to txtQtdCompra so the user edits an input.
            If Not IsNumeric(lblQtdTotal.Text) Then
                MsgBox("Necessário informa a quantidade!", MsgBoxStyle.Critical, "Gw")
                txtQtdCompra.Focus()
                GravaProduto = False
                Exit Function
            ElseIf lblQtdTotal.Text <= 0 Then
                MsgBox("Necessário informa a quantidade!", MsgBoxStyle.Critical, "Gw")
                txtQtdCompra.Focus()
                GravaProduto = False
                Exit Function
            End If

            ' Stays False if the product can't be loaded or has a technical sheet, so those cases
            ' return False with no message.
            Dim gravou As Boolean = False
            Try
                orcamento = New cls_orcamento
                estoque = New cls_historico_estoque
                produto = New cls_produto_venda

                produto.IdLojaCadastro = txtCodigoEmpresa.Text
                produto.CodigoProduto = txtCodigoProduto.Text

                If produto.CarregaVariaveisProdutoSelecionado(txtCodigoProduto.Text, "") Then
                    ' Products with a technical sheet take the empty branch and are never recorded
                    ' here.
                    If produto.VerificaProdutoComFichaTecnica Then
                    Else
                        ' Cached on the form so the KeyPress handlers for txtQtdCompra and
                        ' txtQtdVenda allow decimal input only for fractional units.
                        Dim produtoFracionado As Boolean = ProdutoEFracionado(produto.UnidadeCompra)
                        If produtoFracionado Then
                            Me.produtoFracionado = True
                        Else
                            Me.produtoFracionado = False
                        End If

                        Me.lblDescricaoProduto.Text = produto.DescricaoProduto

                        ' A positive purchase price is turned into a per-sale-unit price; e.g.
                        ' price 12,00 with factor 6 shows 2,00, while a price of 0 is shown as is
                        ' without dividing.
                        If produto.PrecoCompra > 0 Then
                            Me.lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoCompra / produto.FatorProduto)
                        Else
                            Me.lblValorUnitario.Text = FormataMoedaBrasil2CasasDecimais(produto.PrecoCompra)
                        End If

                        Me.lblFator.Text = produto.FatorProduto
                        Me.lblUndCompra.Text = produto.UnidadeCompra
                        Me.lblUndVenda.Text = produto.UnidadeVenda

                        ' Stock is read only for option 0; for any other option lblEstoque keeps
                        ' its previous text, and the comparison below still uses it.
                        If optEstoque.SelectedIndex = 0 Then
                            estoque.Produto.IdLojaCadastro = txtCodigoEmpresa.Text
                            estoque.Produto.CodigoProduto = txtCodigoProduto.Text
                            ' Fills estoque.Produto with the quantity for this product, date,
                            ' sector and company, and its sale-unit quantity becomes the available
                            ' stock.
                            estoque.ObterQtdProdutoNovo(txtCodigoProduto.Text, dtpDataOperacao.EditValue, txtSetorEstoque.Text, txtCodigoEmpresa.Text)
                            Me.lblEstoque.Text = estoque.Produto.QtdUndVenda
                        Else
                        End If
                        ' E.g. total 10 against stock 8 rejects the item and appends
                        ' "<description> Qtd Estoque: 8 Qtd Solicitada: 10" as a new line of
                        ' ocorrenciaSolicitacao.
                        If CDbl(lblQtdTotal.Text) > CDbl(lblEstoque.Text) Then
                            ' The shared fields are cleared here as well because this Return skips
                            ' the clean-up after the If.
                            orcamento = Nothing
                            utilitarios = Nothing
                            estoque = Nothing
                            produto = Nothing
                            If exibirMsgEstoque Then
                                MsgBox("Quantidade informada é superior ao estoque,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                txtQtdCompra.Focus()
                            End If
                            If ocorrenciaSolicitacao = "" Then
                                ocorrenciaSolicitacao = lblDescricaoProduto.Text & " Qtd Estoque: " & CDbl(lblEstoque.Text) & " Qtd Solicitada: " & CDbl(lblQtdTotal.Text)
                            Else
                                ocorrenciaSolicitacao = ocorrenciaSolicitacao & vbNewLine & lblDescricaoProduto.Text & " Qtd Estoque: " & CDbl(lblEstoque.Text) & " Qtd Solicitada: " & CDbl(lblQtdTotal.Text)
                            End If
                            Return False
                        End If
                        ' Line total is quantity times the displayed unit price, e.g. 10 × 2,00 =
                        ' 20,00.
                        orcamento.Transferencia.ValorTotal = CDbl(lblQtdTotal.Text) * CDbl(lblValorUnitario.Text)

                        orcamento.Transferencia.ValorUnitario = lblValorUnitario.Text
                        ' The budget's store comes from the form-level idloja, while the stock
                        ' company set below comes from txtCodigoEmpresa.
                        orcamento.IdLojaCadastro = idloja
                        orcamento.NumeroOrcamento = txtNumeroOrcamento.Text
                        ' 0 while no launch exists yet; GravaProdutoTransferencia then supplies
                        ' the number that is read back after the save.
                        orcamento.Transferencia.NumeroLancamento = IIf(IsNumeric(lblNumeroLancamento.Text), lblNumeroLancamento.Text, 0)
                        orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                        orcamento.Transferencia.DataOperacao = dtpDataOperacao.EditValue
                        ' Option 0 records an entry and any other option an exit, the same split
                        ' that decides whether stock is read above.
                        If optEstoque.SelectedIndex = 0 Then
                            orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.ENTRADA
                        Else
                            orcamento.Transferencia.SetorOperacao = OpcaoOrcamentoTransferencia.SAIDA
                        End If
                        orcamento.Transferencia.CodigoEmpresaEstoque = txtCodigoEmpresa.Text
                        orcamento.Transferencia.FantasiaEmpresaEstoque = lblFantasiaEmpresa.Text
                        orcamento.Transferencia.SetorEstoque = txtSetorEstoque.Text
                        orcamento.Transferencia.SubEstoque = cmbSubEstoque.Text
                        orcamento.Transferencia.codigoProduto = txtCodigoProduto.Text
                        ' Non-numeric typed quantities are stored as 0, while the totals use
                        ' lblQtdTotal.
                        orcamento.Transferencia.QtdCompra = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
                        orcamento.Transferencia.QtdVenda = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
                        orcamento.Transferencia.QtdTotalVenda = lblQtdTotal.Text
                        ' Purchase-unit total is sale total divided by the factor, formatted to
                        ' two decimals; e.g. 12 sale units with factor 6 give 2,00.
                        orcamento.Transferencia.QtdTotalCompra = FormataMoedaBrasil2CasasDecimais(lblQtdTotal.Text / lblFator.Text)
                        orcamento.GravaProdutoTransferencia()
                        ' Keeps the launch number on screen so the next item saved is sent with it
                        ' instead of 0.
                        lblNumeroLancamento.Text = orcamento.Transferencia.NumeroLancamento
                        ' After a save the form locks the launch fields, clears the product fields
                        ' and reloads the item grid, in that order.
                        DesabilitaCamposLancamento(False)
                        LimpaCamposProduto(True)
                        CarregaProdutosLancamento()
                        gravou = True
                    End If
                Else
                End If
                ' Runs on every path that reaches the end of the inner Try, saved or not.
                orcamento = Nothing
                utilitarios = Nothing
                estoque = Nothing
                produto = Nothing
            Catch ex As Exception
                ' A failure inside the save shows the exception text and returns False after
                ' releasing the shared fields.
                orcamento = Nothing
                utilitarios = Nothing
                estoque = Nothing
                produto = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                GravaProduto = False
                Exit Function
            End Try
            GravaProduto = gravou
        Catch ex As Exception
            ' Errors from the validation part are logged instead of shown, and the function falls
            ' through to its end returning False.
            GravaErroGeral(Err.Number, Err.Description, ex)
            GoTo exibe
        End Try

exibe:
    End Function

    'carrega dados tela
    Private Sub frm_orcamento_transferencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load order: permission check, grid structure, sector combo, list of requests already
        ' made, then NovoForm resets the screen.
        VerificaResumoOrcamentoPermissao()

        CriaEstruturaGrid()
        CarregaComboSetor()
        CarregaListagemSolicitacoesRealizadas()
        NovoForm()
    End Sub

    'atalhos
    Private Sub frm_orcamento_transferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts are ignored while the form is disabled.
        If Not Me.Enabled Then
            Exit Sub
        End If
        ' F5 finalizes the launch, Esc goes back and F3 starts a new form.
        If e.KeyCode = Keys.F5 Then
            FinalizarLancamento()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If
    End Sub

    ''' <summary>
    ''' One handler for the budget, product and company code fields limits all three to digits.
    ''' </summary>
    Private Sub txtNumeroOrcamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroOrcamento.KeyPress, txtCodigoProduto.KeyPress, txtCodigoEmpresa.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtNumeroOrcamento_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroOrcamento.EditValueChanged
        ' Clearing these labels on a non-numeric code makes the budget check in GravaProduto fail
        ' until a budget is loaded again.
        If Not IsNumeric(txtNumeroOrcamento.Text) Then
            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblDataOrcamento.Text = ""
        End If
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        ' Same idea for the product: a non-numeric code empties the product fields, so
        ' GravaProduto rejects it.
        If Not IsNumeric(txtCodigoProduto.Text) Then
            LimpaCamposProduto(True)
        End If
    End Sub

    Private Sub txtCodigoEmpresa_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoEmpresa.EditValueChanged
        ' Every edit of the company code runs a lookup, keeping lblFantasiaEmpresa in step with
        ' the code.
        ConsultaEmpresa()
    End Sub

    Private Sub txtSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSetorEstoque.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreConsultaSetorEstoque()
        End If
    End Sub

    Private Sub txtCodigoProduto_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProduto.LostFocus

    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdVenda.KeyDown
        ' Enter in the sale quantity saves the item with the stock message enabled.
        If e.KeyCode = Keys.Enter Then
            GravaProduto()
        End If
    End Sub

    Private Sub txtQtdCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        ' Decimal input is accepted only when GravaProduto last marked the product as fractional;
        ' otherwise digits only.
        If produtoFracionado Then
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text)
        Else
            e.KeyChar = SomenteNumeros(e)
        End If
    End Sub

    Private Sub txtQtdVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdVenda.KeyPress
        If produtoFracionado Then
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text)
        Else
            e.KeyChar = SomenteNumeros(e)
        End If
    End Sub

    ''' <summary>
    ''' A change in either quantity field triggers the same recalculation.
    ''' </summary>
    Private Sub txtQtdCompra_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdCompra.EditValueChanged, txtQtdVenda.EditValueChanged
        CalculaQtdInformada()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnFinalizarLancamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarLancamento.ItemClick
        FinalizarLancamento()
    End Sub

    Private Sub grdControlProdutoLancamento_Click(sender As Object, e As EventArgs) Handles grdControlProdutoLancamento.Click
        CarregaCamposItemSelecionado()
        ' Focus moves back to the grid only when it has rows.
        If grdViewProdutoLancamento.RowCount > 0 Then grdViewProdutoLancamento.Focus()
    End Sub

    Private Sub grdControlProdutoLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutoLancamento.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiProdutoLancamento()
        End If
    End Sub

    Private Sub grdControlProdutoLancamento_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutoLancamento.KeyUp
        ' Arrow keys are handled on KeyUp so the row the grid moved to is the one loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaCamposItemSelecionado()
            If grdViewProdutoLancamento.RowCount > 0 Then grdViewProdutoLancamento.Focus()
        End If
    End Sub

    Private Sub optEstoque_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optEstoque.SelectedIndexChanged
        ' Switching between entry and exit changes which fields are enabled.
        DesabilitaCampoOpcaoOrcamento()
    End Sub

    ''' <summary>
    ''' Selecting a budget loads its finalized launches, and selecting a finalized launch loads its
    ''' product details.
    ''' </summary>
    Private Sub grdControlOrcamentos_Click(sender As Object, e As EventArgs) Handles grdControlOrcamentos.Click
        CarregaLancamentoFinalizados()
    End Sub

    Private Sub grdControlOrcamentos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaLancamentoFinalizados()
        End If
    End Sub

    Private Sub grdControlFinalizados_Click(sender As Object, e As EventArgs) Handles grdControlFinalizados.Click
        CarregaLancamentoFinalizadosDetalheProduto()
    End Sub

    Private Sub grdControlFinalizados_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFinalizados.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaLancamentoFinalizadosDetalheProduto()
        End If
    End Sub

    ''' <summary>
    ''' The summary reloads both on row change and when the display option changes.
    ''' </summary>
    Private Sub grdControlOrcamentoResumo_Click(sender As Object, e As EventArgs) Handles grdControlOrcamentoResumo.Click
        CarregaResumoOrcamento()
    End Sub

    Private Sub grdControlOrcamentoResumo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentoResumo.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaResumoOrcamento()
        End If
    End Sub

    Private Sub optOpcaoVisualizacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optOpcaoVisualizacao.SelectedIndexChanged
        CarregaResumoOrcamento()
    End Sub

    Private Sub XtraTabControl1_Click(sender As Object, e As EventArgs) Handles tabcontrol.Click
        MovimentacaoTab()
    End Sub

    Private Sub btnOcultarVisualizarOrcamentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarVisualizarOrcamentos.ItemClick
        OcultaOrcamentos()
    End Sub

    Private Sub btnExpandirGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandirGrupos.ItemClick
        ExpandirContrairGrupos(True)
    End Sub

    Private Sub btnContrairGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrairGrupos.ItemClick
        ExpandirContrairGrupos(False)
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirResumo()
    End Sub

    Private Sub btnCancelarLancamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarLancamento.ItemClick
        ' The Cancel button and the Delete key on the finalized grid do the same cancellation with
        ' False.
        CancelamentoLancamento(False)
    End Sub

    Private Sub grdControlFinalizados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFinalizados.KeyDown
        If e.KeyCode = Keys.Delete Then
            CancelamentoLancamento(False)
        End If
    End Sub

    Private Sub btnCarregaOrcamentoPendente_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregaOrcamentoPendente.ItemClick
        CarregaFormOrcamentoPendente()
    End Sub

    Private Sub grdControlOrcamentoPendente_Click(sender As Object, e As EventArgs) Handles grdControlOrcamentoPendente.Click
        ' Selecting a pending budget lists its products; double-click or Enter on a product opens
        ' the pending-budget form.
        CarregarOrcamentoPendenteProdutos()
    End Sub

    Private Sub grdControlOrcamentoPendente_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentoPendente.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregarOrcamentoPendenteProdutos()
        End If
    End Sub

    Private Sub grdControlProdutosPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlProdutosPendentes.DoubleClick
        CarregaFormOrcamentoPendente()
    End Sub

    Private Sub grdControlProdutosPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutosPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaFormOrcamentoPendente()
        End If
    End Sub

    Private Sub btnExcluirLancamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirLancamento.ItemClick
        ExcluirLancamento()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        ' Enter looks up the typed product code, while F2 opens the product search.
        If e.KeyCode = Keys.Enter Then
            ConsultaProdutoCadadstro(False)
        End If
        If e.KeyCode = Keys.F2 Then
            AbreConsultaProdutoFormPesquisa()
        End If
    End Sub

    Private Sub txtCodigoEmpresa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoEmpresa.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreEmpresas()
        End If
    End Sub

    Private Sub txtNumeroOrcamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroOrcamento.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreConsultaOrcamento()
        End If
        ' Enter loads the budget and moves on to the operation date, the next required field.
        If e.KeyCode = Keys.Return Then
            CarregaDadosOrcamentoForm()
            dtpDataOperacao.Focus()
        End If
    End Sub

    Private Sub btnCadastroEstoque_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroEstoque.ItemClick
        AbreCadastroSetor()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.Click
        ' Selecting a request lists its products; double-click or Enter loads that request into
        ' the budget.
        CarregaListagemSolicitacoesRealizadasProdutos()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaListagemSolicitacoesRealizadasProdutos()
        End If
    End Sub

    Private Sub grdControlSolicitacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.DoubleClick
        CarregaSolicitacaoOrcamento()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaSolicitacaoOrcamento()
        End If
    End Sub

    Private Sub txtNumeroOrcamento_LostFocus(sender As Object, e As EventArgs) Handles txtNumeroOrcamento.LostFocus

    End Sub

    Private Sub btnImprimeSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimeSolicitacao.ItemClick
        ImprimeSolicitacao()
    End Sub

    Private Sub btnCarregarProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarregarProdutos.ItemClick
        CarregaProdutosEstoque()
    End Sub

    Private Sub btnFinalizarOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarOrcamento.ItemClick
        FinalizaOrcamentoGeral()
    End Sub

    Private Sub btnImprimeFinalizados_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimeFinalizados.ItemClick
        ImprimirLancamentoFinalizado()
    End Sub

End Class
