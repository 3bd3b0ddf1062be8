''' <summary>
''' The transfer screen's routines its controls call that no part held: the summary permission, the stock requests
''' made for quotations (listed, loaded into the launch, printed), the pickers, the launch of the products the
''' quotation holds, removal of a pending launch, printing a finished one and finishing the quotation.
''' </summary>
Partial Public Class frm_orcamento_transferencia

    ''' <summary>
    ''' The summary tab is shown only to profiles with orcamento_resumo.
    ''' </summary>
    Sub VerificaResumoOrcamentoPermissao()
        permitirVisualizarResumo = VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_resumo")
        abaResumo.PageVisible = permitirVisualizarResumo
    End Sub

    Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The finished stock requests not yet turned into a transfer (gerado=0).
    ''' </summary>
    Sub CarregaListagemSolicitacoesRealizadas()
        Try
            solicitacao = New cls_estoque_solicitacao With {.IdLojaCadastro = Idloja}
            grdControlSolicitacoesPendentes.DataSource = solicitacao.CarregaListaSolicitacoesPendentesTabela()
            grdViewSolicitacoesPendentes.BestFitColumns()
            grdControlProdutosSolicitacaoPendente.DataSource = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function SolicitacaoSelecionada() As String
        If grdViewSolicitacoesPendentes.RowCount <= 0 Then Return ""
        Dim dr As DataRow = grdViewSolicitacoesPendentes.GetDataRow(grdViewSolicitacoesPendentes.FocusedRowHandle)
        Return If(dr Is Nothing, "", dr("numero_solicitacao").ToString)
    End Function

    Sub CarregaListagemSolicitacoesRealizadasProdutos()
        Try
            Dim numero As String = SolicitacaoSelecionada()
            If numero = "" Then Exit Sub
            solicitacao = New cls_estoque_solicitacao With {.IdLojaCadastro = Idloja, .NumeroSolicitacao = numero}
            grdControlProdutosSolicitacaoPendente.DataSource = solicitacao.CarregaListaProdutosSolicitacoesRealizadasTabela()
            grdViewProdutosSolicitacaoPendente.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Launches each product of the focused request, in its sale-unit total, on the quotation, store and sector set
    ''' in the launch tab (the request's sector when none is set); the launch keeps the request's number and the request
    ''' is marked served. Products short of stock are left out and listed at the end.
    ''' </summary>
    Sub CarregaSolicitacaoOrcamento()
        Try
            Dim numero As String = SolicitacaoSelecionada()
            If numero = "" Then Exit Sub
            If Not IsNumeric(txtNumeroOrcamento.Text) Or lblFantasia.Text = "" Or Not IsNumeric(txtCodigoEmpresa.Text) Or lblFantasiaEmpresa.Text = "" Then
                MsgBox("Necessário informar o orçamento e a empresa na aba de lançamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                abaLancamento.Show()
                MovimentacaoTab()
                Exit Sub
            End If
            If MsgBox("Você confirma o lançamento da solicitação nº " & numero & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            solicitacao = New cls_estoque_solicitacao With {.IdLojaCadastro = Idloja, .NumeroSolicitacao = numero}
            Dim produtos As DataTable = solicitacao.CarregaListaProdutosSolicitacoesRealizadasTabela()
            ocorrenciaSolicitacao = ""
            abaLancamento.Show()
            MovimentacaoTab()
            For Each linha As DataRow In produtos.Rows
                If txtSetorEstoque.Text = "" Then txtSetorEstoque.Text = linha("setor_estoque").ToString
                txtCodigoProduto.Text = linha("codigo_produto").ToString
                ConsultaProdutoCadadstro(True)
                txtQtdCompra.Text = ""
                txtQtdVenda.Text = linha("total_geral").ToString
                GravaProduto(False)
            Next
            If IsNumeric(lblNumeroLancamento.Text) Then
                orcamento = New cls_orcamento With {.IdLojaCadastro = Idloja}
                orcamento.Transferencia.NumeroSolicitacao = numero
                orcamento.Transferencia.NumeroLancamento = lblNumeroLancamento.Text
                orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                orcamento.GravaNumeroSolicitacaoLancamento()
                orcamento = Nothing
                solicitacao.BaixaSolicitacaoOrcamento(1)
                CarregaListagemSolicitacoesRealizadas()
            End If
            If ocorrenciaSolicitacao <> "" Then MsgBox("Produtos sem estoque suficiente:" & vbNewLine & ocorrenciaSolicitacao, MsgBoxStyle.Exclamation, "Gw")
        Catch ex As Exception
            orcamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ImprimeSolicitacao()
        Dim numero As String = SolicitacaoSelecionada()
        If numero = "" Or grdViewProdutosSolicitacaoPendente.RowCount <= 0 Then Exit Sub
        FormataImpressaoRelatorio(grdControlProdutosSolicitacaoPendente, "Solicitação de Estoque Nº: " & numero, "", False)
    End Sub

    Sub AbreConsultaProdutoFormPesquisa()
        ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_PRODUTO
        ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.FORM_ORCAMENTO_TRANSFERENCIA
        ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = True
        frm_procura_geral_novo.ShowDialog()
        txtCodigoProduto.Focus()
    End Sub

    Sub AbreEmpresas()
        FormSelecaoEmpresa = "ORCAMENTO TRANSFERENCIA"
        frm_seleciona_empresa.ShowDialog()
        txtSetorEstoque.Focus()
    End Sub

    Sub AbreConsultaOrcamento()
        ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.ORCAMENTOS_TRANSFERENCIA_PRODUTO
        ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ORCAMENTO_TRANSFERENCIA
        frm_procura_geral_novo.ShowDialog()
        txtNumeroOrcamento.Focus()
    End Sub

    ''' <summary>
    ''' The quotation's own stocks (frm_orcamento_estoque), for profiles with orcamento_estoque; the list is reloaded after.
    ''' </summary>
    Sub AbreCadastroSetor()
        If Not IsNumeric(txtNumeroOrcamento.Text) Or lblFantasia.Text = "" Then
            MsgBox("Necessário selecionar o orçamento!", MsgBoxStyle.Critical, "Gw")
            txtNumeroOrcamento.Focus()
            Exit Sub
        End If
        If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_estoque") Then
            MsgBox("Acesso insuficiente para esta operação!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        frm_orcamento_estoque.ShowDialog()
        CarregaComboSetor()
    End Sub

    ''' <summary>
    ''' Returns to stock what the quotation's chosen stock holds: each product held there is launched out in the
    ''' quantity it holds. Products the store's stock cannot take are listed at the end.
    ''' </summary>
    Sub CarregaProdutosEstoque()
        Try
            If optEstoque.SelectedIndex = 0 Then
                MsgBox("Opção disponível somente na saída do estoque do orçamento!", MsgBoxStyle.Critical, "Gw")
                optEstoque.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtNumeroOrcamento.Text) Or lblFantasia.Text = "" Or cmbSubEstoque.Text = "" Then
                MsgBox("Necessário selecionar o orçamento e o estoque do orçamento!", MsgBoxStyle.Critical, "Gw")
                txtNumeroOrcamento.Focus()
                Exit Sub
            End If
            orcamento = New cls_orcamento With {.IdLojaCadastro = Idloja}
            orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
            Dim mantidos As DataTable = orcamento.CarregaTransferenciaResumoOrcamento(",sub_estoque")
            orcamento = Nothing
            ocorrenciaSolicitacao = ""
            For Each linha As DataRow In mantidos.Rows
                If linha.RowState = DataRowState.Deleted OrElse linha("sub_estoque").ToString <> cmbSubEstoque.Text Then Continue For
                txtCodigoProduto.Text = linha("codigo_produto").ToString
                ConsultaProdutoCadadstro(True)
                txtQtdCompra.Text = ""
                txtQtdVenda.Text = linha("qtd_venda_total").ToString
                GravaProduto(False)
            Next
            If ocorrenciaSolicitacao <> "" Then MsgBox("Produtos não lançados:" & vbNewLine & ocorrenciaSolicitacao, MsgBoxStyle.Exclamation, "Gw")
        Catch ex As Exception
            orcamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused pending launch with all its products; a stock request it came from is released.
    ''' </summary>
    Sub ExcluirLancamento()
        Try
            If grdViewProdutosPendentes.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewProdutosPendentes.GetDataRow(grdViewProdutosPendentes.FocusedRowHandle)
            If dr Is Nothing Then Exit Sub
            If MsgBox("Você confirma a exclusão do lançamento nº " & dr("numero_lancamento").ToString & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            orcamento = New cls_orcamento With {.IdLojaCadastro = Idloja}
            orcamento.Transferencia.NumeroOrcamento = dr("numero_orcamento").ToString
            orcamento.Transferencia.NumeroLancamento = dr("numero_lancamento").ToString
            orcamento.ExcluirTransferenciaLancamentoTotal()
            orcamento = Nothing
            CarregarOrcamentoPendente()
            CarregarOrcamentoPendenteProdutos()
            CarregaListagemSolicitacoesRealizadas()
        Catch ex As Exception
            orcamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ImprimirLancamentoFinalizado()
        If grdViewDetalhes.RowCount <= 0 Then Exit Sub
        Dim dr As DataRow = grdViewFinalizados.GetDataRow(grdViewFinalizados.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        FormataImpressaoRelatorio(grdControlDetalhes, "Cliente: " & dr("cliente_fantasia").ToString, "Orçamento Nº: " & dr("numero_orcamento").ToString & " Lançamento Nº: " & dr("numero_lancamento").ToString, False)
    End Sub

    ''' <summary>
    ''' Finishes the quotation focused in the summary: it and its transfers leave the launch lists.
    ''' </summary>
    Sub FinalizaOrcamentoGeral()
        Try
            If grdViewOrcamentoResumo.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewOrcamentoResumo.GetDataRow(grdViewOrcamentoResumo.FocusedRowHandle)
            If dr Is Nothing Then Exit Sub
            If MsgBox("Você confirma a finalização do orçamento nº " & dr("numero_orcamento").ToString & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            orcamento = New cls_orcamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = dr("numero_orcamento").ToString}
            orcamento.FinalizaOuVoltaOrcamentoParaLancamento(True)
            orcamento = Nothing
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            NovoForm()
        Catch ex As Exception
            orcamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
