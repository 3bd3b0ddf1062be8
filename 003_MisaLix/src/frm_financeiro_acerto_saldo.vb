''' <summary>
''' A bank account's balance set by hand: the balance on a date is kept in gw_financeiro_saldo, from which the
''' cash book (cls_financeiro_livro_caixa.ObterSaldoBanco) counts the movements after it, and the account's
''' balance is brought up to date from it.
''' </summary>
Public Class frm_financeiro_acerto_saldo
    Dim banco As New cls_cadastro_bancos

    Public Sub NovoForm()
        txtCodigoBanco.Text = ""
        lblNomeBanco.Text = ""
        lblSaldoAtual.Text = ""
        txtDataBase.EditValue = Date.Today
        txtSaldo.Text = ""
        grdControlAcertos.DataSource = Nothing
        txtCodigoBanco.Select()
    End Sub

    Public Sub AbreformBanco()
        FormularioSolicitadoPadrao = "FINANCEIRO ACERTO DE SALDO"
        frm_selecao_banco.ShowDialog()
        txtSaldo.Select()
    End Sub

    ''' <summary>
    ''' The account typed: its name, balance and the balances set before.
    ''' </summary>
    Public Sub ConsultaBanco()
        Try
            lblNomeBanco.Text = ""
            lblSaldoAtual.Text = ""
            grdControlAcertos.DataSource = Nothing
            banco.IdLojaCadastro = Idloja
            lblNomeBanco.Text = banco.ObterNomeInstituicao(txtCodigoBanco.Text)
            If lblNomeBanco.Text = "" Then Exit Sub
            lblSaldoAtual.Text = FormataMoedaBrasil2CasasDecimais(banco.SaldoBanco)
            grdControlAcertos.DataSource = ConsultaMysqlParametros("select id as `Nº`,data_base as `Data`,saldo as `Saldo` from gw_financeiro_saldo where excluido=0 and idloja=@p0 and codigo_banco=@p1 order by data_base desc,id desc",
                                                                   Idloja, txtCodigoBanco.Text)
            grdViewAcertos.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub GravaAcerto()
        Try
            If lblNomeBanco.Text = "" Then
                MsgBox("Necessário informar o banco,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoBanco.Select()
                Exit Sub
            End If
            If Not IsDate(txtDataBase.EditValue) Then
                MsgBox("Data do saldo inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtDataBase.Select()
                Exit Sub
            End If
            If Not IsNumeric(txtSaldo.Text) Then
                MsgBox("Saldo inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtSaldo.Select()
                Exit Sub
            End If
            If MsgBox("Confirma o acerto do saldo do banco " & lblNomeBanco.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            ConsultaMysqlParametros("insert into gw_financeiro_saldo (idloja,codigo_banco,data_base,saldo) values (@p0,@p1,@p2,@p3)",
                                    Idloja, txtCodigoBanco.Text, CDate(txtDataBase.EditValue).Date, CDec(txtSaldo.Text))
            Dim livroCaixa As New cls_financeiro_livro_caixa
            livroCaixa.DadosConta.IdLojaCadastro = Idloja
            livroCaixa.DadosConta.CodigoBanco = txtCodigoBanco.Text
            banco.SaldoBanco = livroCaixa.ObterSaldoBanco(Date.Today.ToShortDateString, False, True)
            banco.GravaDados()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            txtSaldo.Text = ""
            ConsultaBanco()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub frm_financeiro_acerto_saldo_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub frm_financeiro_acerto_saldo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then GravaAcerto()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then AbreformBanco()
    End Sub

    Private Sub txtCodigoBanco_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoBanco.EditValueChanged
        ConsultaBanco()
    End Sub

    Private Sub txtSaldo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSaldo.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtSaldo.Text)
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaAcerto()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
