Imports DevExpress.XtraEditors

''' <summary>
''' Senha de acesso do operador aberto no cadastro de operadores (gw_usuarios.senha da loja), digitada duas vezes.
''' </summary>
Public Class frm_geracao_senha
    Inherits XtraForm
    Friend txtSenha As New TextEdit With {.Location = New Point(20, 30), .Width = 160}
    Friend txtConfirmaSenha As New TextEdit With {.Location = New Point(20, 80), .Width = 160}
    Friend WithEvents btnGravar As New SimpleButton With {.Text = "Gravar", .Location = New Point(20, 120)}
    Friend WithEvents btnVoltar As New SimpleButton With {.Text = "Voltar", .Location = New Point(105, 120)}

    Public Sub New()
        Text = "Senha do Operador" : Name = "frm_geracao_senha"
        ClientSize = New Size(200, 160)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        txtSenha.Properties.UseSystemPasswordChar = True
        txtConfirmaSenha.Properties.UseSystemPasswordChar = True
        Controls.Add(New LabelControl With {.Text = "Nova senha", .Location = New Point(20, 12)})
        Controls.Add(New LabelControl With {.Text = "Confirme a senha", .Location = New Point(20, 62)})
        Controls.AddRange(New Control() {txtSenha, txtConfirmaSenha, btnGravar, btnVoltar})
        AcceptButton = btnGravar : CancelButton = btnVoltar
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Try
            If Trim(txtSenha.Text) = "" Then
                MsgBox("Necessário informar a senha,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtSenha.Focus()
                Exit Sub
            End If
            If txtSenha.Text <> txtConfirmaSenha.Text Then
                MsgBox("A confirmação não confere com a senha,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtConfirmaSenha.Text = ""
                txtConfirmaSenha.Focus()
                Exit Sub
            End If
            ConsultaMysqlParametros("update gw_usuarios set senha=@p2 where excluido=0 and idloja=@p0 and codigo=@p1", Idloja, frm_cadastro_operadores.txtCodigoOperador.Text, Trim(txtSenha.Text))
            MsgBox("Senha gravada com sucesso.", MsgBoxStyle.Information, "Gw")
            Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Close()
    End Sub

    Private Sub frm_geracao_senha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtSenha.Text = "" : txtConfirmaSenha.Text = ""
        txtSenha.Select()
    End Sub
End Class
