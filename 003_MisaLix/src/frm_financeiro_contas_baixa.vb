''' <summary>
''' Settles the accounts ticked on frm_financeiro_contas: each one is written to the cash book
''' (cls_financeiro_livro_caixa) on the bank, payment method and date given here, and marked paid.
''' </summary>
Public Class frm_financeiro_contas_baixa
    Dim contas As cls_financeiro_contas
    Dim livroCaixa As cls_financeiro_livro_caixa

    Public Sub NovoForm()
        Try
            txtDataCompensacao.EditValue = Date.Today
            txtCodigoBanco.Text = ""
            lblDescricaoBanco.Text = ""
            txtFormaPagamento.Text = ""
            lblEspecie.Text = ""
            txtObs.Text = ""
            Dim total As Double = 0
            With frm_financeiro_contas.grdViewContas
                For i As Integer = 0 To .RowCount - 1
                    If .GetRowCellValue(i, "Check").ToString = "1" Then total += CDbl(.GetDataRow(i)("Líquido"))
                Next
            End With
            lblTotal.Text = FormataMoedaBrasil2CasasDecimais(total)
            txtCodigoBanco.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub ConsultaBanco()
        Try
            lblDescricaoBanco.Text = New cls_cadastro_bancos With {.IdLojaCadastro = Idloja}.ObterNomeInstituicao(txtCodigoBanco.Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Public Sub AbreformBanco()
        FormularioSolicitadoPadrao = "FINANCEIRO LANCAMENTO DE CONTA BAIXA"
        frm_selecao_banco.ShowDialog()
        txtCodigoBanco.Select()
    End Sub

    Public Sub AbreFormasPagamento()
        FormularioSolicitadoPadrao = "FINANCEIRO LANCAMENTO CONTAS BAIXA"
        frm_selecao_formas_recebimento.ShowDialog()
        txtObs.Select()
    End Sub

    ''' <summary>
    ''' Settles every ticked account of the list; stops at the first that fails, leaving those before it settled.
    ''' </summary>
    Public Sub GravarBaixa()
        Try
            If Not IsNumeric(txtCodigoBanco.Text) Or lblDescricaoBanco.Text = "" Then
                MsgBox("Banco não informado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoBanco.Select()
                Exit Sub
            End If
            If txtFormaPagamento.Text = "" Then
                MsgBox("Forma de pagamento não informada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFormaPagamento.Select()
                Exit Sub
            End If
            If Not IsDate(txtDataCompensacao.Text) Then
                MsgBox("Data de compensação inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDataCompensacao.Select()
                Exit Sub
            End If
            If MsgBox("Confirma a baixa das contas selecionadas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub

            contas = New cls_financeiro_contas
            With frm_financeiro_contas.grdViewContas
                For i As Integer = 0 To .RowCount - 1
                    If .GetRowCellValue(i, "Check").ToString <> "1" Then Continue For
                    contas.DadosGerais.IdLojaCadastro = Idloja
                    contas.DadosGerais.IdConta = .GetRowCellValue(i, "Nº Ctrl").ToString
                    If Not contas.CarregaVariaveisConta() Then Throw New Exception("Não foi possível selecionar a conta nº " & contas.DadosGerais.IdConta & ",operação cancelada!")
                    livroCaixa = New cls_financeiro_livro_caixa
                    With livroCaixa.DadosConta
                        .IdLojaCadastro = Idloja
                        .NumeroConta = contas.DadosGerais.IdConta
                        .ValorBruto = contas.Valores.ValorBruto
                        .Desconto = contas.Valores.Desconto
                        .Acrescimo = contas.Valores.Acrescimo
                        .Liquido = contas.Valores.ValorLiquido
                        .FormaPagamento = txtFormaPagamento.Text
                        .Especie = lblEspecie.Text
                        .CodigoBanco = txtCodigoBanco.Text
                        .DataCompensacao = txtDataCompensacao.Text
                        .ObsBaixa = txtObs.Text
                        .SetorFinanceiro = contas.DadosGerais.SetorFinaceiro
                        .SetorOperacao = LocalOperacaoFinanceiro.CONTAS
                    End With
                    livroCaixa.GravaBaixa(True)
                Next
            End With
            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
            VoltaTela()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub frm_financeiro_contas_baixa_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub frm_financeiro_contas_baixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then GravarBaixa()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoBanco.EditValueChanged
        ConsultaBanco()
    End Sub

    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then AbreformBanco()
    End Sub

    Private Sub txtCodigoBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtFormaPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormaPagamento.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormasPagamento()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarBaixa()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
