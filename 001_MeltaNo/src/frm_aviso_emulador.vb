''' <summary>
''' Warning form that, on load, appends the expiry date from ConfiguracaoSistema.DadosEmissor to its
''' text and blinks a label on each timer tick; one button closes only the form, the other ends the
''' whole application.
''' </summary>
Public Class frm_aviso_emulador

    Private Sub btnAbrir_Click(sender As Object, e As EventArgs) Handles btnAbrir.Click
        Me.Close()
    End Sub

    Private Sub btnFechar_Click(sender As Object, e As EventArgs) Handles btnFechar.Click
        End
    End Sub

    Private Sub tmrEmulador_Tick(sender As Object, e As EventArgs) Handles tmrEmulador.Tick
        ' Flipping visibility on each tick makes the label blink at the timer's interval.
        If lblEmulador.Visible = True Then
            lblEmulador.Visible = False
        Else
            lblEmulador.Visible = True
        End If
    End Sub

    Private Sub frm_aviso_emulador_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The date is appended to the label's existing text.
        lblTexto.Text = lblTexto.Text & vbNewLine & "DATA VENCIMENTO EMULADOR: " & ConfiguracaoSistema.DadosEmissor.DataVencimentoEmulador
    End Sub
End Class
