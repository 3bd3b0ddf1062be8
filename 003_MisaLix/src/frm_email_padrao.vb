Partial Public Class frm_email_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    Private email As cls_email_padrao

    ' A configuração de envio do operador nesta loja.
    Private Function ConfiguracaoOperador() As cls_email_padrao
        Dim config As New cls_email_padrao With {.IdLojaCadastro = Idloja}
        config.CarregaConfiguracaoEmail()
        Return config
    End Function

    ' O remetente e o servidor de envio da aba Configuração.
    Private Sub AplicaConfiguracao(ByVal destino As cls_email_padrao)
        destino.EmailRemetente = txtConfigEmail.Text
        destino.SenhaEmail = txtConfigSenha.Text
        destino.Smtp = txtConfigSmtp.Text
        destino.PortaSmtp = txtConfigPorta.Text
        destino.RequerAutenticacao = chkConfigAutenticacao.Checked
    End Sub

    ' Cada abertura carrega o envio do setor pedido (NF-e, DANFE/XML, orçamento ou PDF) e a configuração do operador.
    Private Sub frm_email_padrao_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Try
            Dim config As cls_email_padrao = ConfiguracaoOperador()
            txtConfigEmail.Text = config.EmailRemetente
            txtConfigSenha.Text = config.SenhaEmail
            txtConfigSmtp.Text = config.Smtp
            txtConfigPorta.Text = config.PortaSmtp
            chkConfigAutenticacao.Checked = config.RequerAutenticacao
            email = New cls_email_padrao With {.IdLojaCadastro = Idloja}
            email.ObterDadosEmailEnvio()
            txtDestinatario.Text = email.EmailDestinatario
            txtCopia.Text = ""
            txtAssunto.Text = email.Assunto
            txtCorpoEmail.HtmlText = If(email.CorpoEmail Is Nothing, "", email.CorpoEmail.Text)
            grdControlAnexo.DataSource = Split(email.ArquivoAnexo & "", "|").Where(Function(a) a <> "").Select(Function(a) New With {.Anexo = a}).ToList
            XtraTabControl1.SelectedTabPage = Aba_Envio
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' Envia com o remetente configurado; o corpo é o texto editado na tela.
    Private Sub EnviarEmail(ByVal destino As cls_email_padrao, ByVal destinatario As String)
        If Not ValidaEmail(LCase(destinatario)) Then
            MsgBox("Email do destinatário inválido!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        If txtConfigEmail.Text = "" Or txtConfigSmtp.Text = "" Then
            XtraTabControl1.SelectedTabPage = Aba_Configuração
            MsgBox("Necessário configurar o email de envio!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            AplicaConfiguracao(destino)
            destino.EmailDestinatario = destinatario
            destino.EnviaEmail()
            Me.Cursor = Cursors.Default
            MsgBox("Email enviado com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnEnviar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviar.ItemClick
        email.EmailCopia = txtCopia.Text
        email.Assunto = txtAssunto.Text
        email.CorpoEmail = txtCorpoEmail
        EnviarEmail(email, txtDestinatario.Text)
    End Sub

    Private Sub btnEnviaForm_Click(sender As Object, e As EventArgs) Handles btnEnviaForm.Click
        btnEnviar.PerformClick()
    End Sub

    Private Sub btnConfigTeste_Click(sender As Object, e As EventArgs) Handles btnConfigTeste.Click
        EnviarEmail(New cls_email_padrao With {.Assunto = "Teste de envio", .CorpoEmail = New DevExpress.XtraRichEdit.RichEditControl With {.Text = "Teste de envio de email."}}, txtConfigEmail.Text)
    End Sub

    Private Sub btnConfigSalva_Click(sender As Object, e As EventArgs) Handles btnConfigSalva.Click
        Try
            Dim config As cls_email_padrao = ConfiguracaoOperador()
            AplicaConfiguracao(config)
            config.GravaConfigEmail()
            MsgBox("Configuração gravada com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub frm_email_padrao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then btnEnviar.PerformClick()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
