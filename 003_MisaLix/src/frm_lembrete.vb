''' <summary>
''' Writes a reminder (gw_lembrete) for the customer and sector in ConfiguracaoSistema.Lembrete; customer 0
''' makes it the operator's own. The one screen is hidden, not closed, so form_lembrete opens it again.
''' </summary>
Public Class frm_lembrete

    Private Sub Gravar()
        Try
            If Trim(txtLembrete.Text) = "" Then
                MsgBox("Necessário informar o lembrete!", MsgBoxStyle.Critical, "Gw")
                txtLembrete.Focus()
                Exit Sub
            End If
            Dim suporte As New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.CodigoCliente = ConfiguracaoSistema.Lembrete.CodigoCliente
            suporte.Lembrete = txtLembrete.Text
            suporte.GravaLembrete()
            txtLembrete.Text = ""
            Me.Hide()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Hide()
    End Sub

    Private Sub frm_lembrete_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.Escape Then Me.Hide()
    End Sub
End Class
