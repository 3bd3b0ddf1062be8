''' <summary>
''' The quotation screen's routines its controls call that no part held: saving the product line typed, locking the
''' header once the quotation has lines, and keeping the maintenance due day.
''' </summary>
Partial Public Class frm_orcamento

    ''' <summary>
    ''' Saves the product typed as a line of the quotation (cls_orcamento.GravaProdutoOrcamento); the first line gives the
    ''' quotation its number and locks the customer and due days.
    ''' </summary>
    Public Sub GravaProdutoOrcamento()
        Try
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário selecionar o cliente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoCliente.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtCodigoProduto.Text) Or lblDescricao.Text = "" Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtQtd.Text) OrElse CDec(txtQtd.Text) <= 0 Then
                MsgBox("Necessário informar a quantidade,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtQtd.Focus()
                Exit Sub
            End If
            CalculaDiaVencimentoOrcamento()
            CalculaValorQtd()
            orcamento = New cls_orcamento With {
                .IdLojaCadastro = Idloja, .NumeroOrcamento = If(IsNumeric(lblNumeroOrcamento.Text), CDbl(lblNumeroOrcamento.Text), 0),
                .DataOrcamento = CDate(lblDataOrcamento.Text), .DiasVencimento = Val(txtDiasVencimento.Text), .DataVencimento = CDate(lblDataVencimento.Text),
                .DataCompetencia = CDate(dtpDataCompetencia.EditValue), .DataEntrega = CDate(dtpEntrega.EditValue), .CodigoVendedor = CInt(Val(lblCodigoVendedor.Caption)),
                .NomeVendedor = lblNomeVendedor.Caption, .DiaVencimentoManutencaoGw = cmbDiaPagamentoGw.Text, .ObsFinanceira = txtObsFinanceiro.Text,
                .ObsCompras = txtObsCompras.Text, .ObsOperacao = txtObsOperacao.Text, .PrecoVenda = CDec(lblValorUnitario.Text), .QtdProduto = CDbl(txtQtd.Text),
                .Subtotal = CDec(lblSubtotal.Text), .Desconto = If(IsNumeric(txtDesconto.Text), CDec(txtDesconto.Text), 0D),
                .Acrescimo = If(IsNumeric(txtAcrescimo.Text), CDec(txtAcrescimo.Text), 0D), .ValorIpi = CDec(lblValorIpi.Text)}
            orcamento.Cliente.Codigo = txtCodigoCliente.Text
            orcamento.Produto.CodigoProduto = txtCodigoProduto.Text
            orcamento.GravaProdutoOrcamento()
            lblNumeroOrcamento.Text = orcamento.NumeroOrcamento.ToString
            orcamento = Nothing
            DesabilitaCamposLancamento(False)
            LimpaCamposProdutoLancamento(False)
            CarregaProdutoGridLancamento()
            CarregaListaLicencaGw()
        Catch ex As Exception
            orcamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' True frees the customer and due days (a new quotation), False locks them (a quotation with lines).
    ''' </summary>
    Public Sub DesabilitaCamposLancamento(ByVal valorCampo As Boolean)
        txtCodigoCliente.Enabled = valorCampo
        txtDiasVencimento.Enabled = valorCampo
    End Sub

    ''' <summary>
    ''' The maintenance due day chosen is kept on the quotation's software lines at once.
    ''' </summary>
    Public Sub GravaDadosPadraoGw()
        GravacaoGeralOrcamento()
    End Sub

End Class
