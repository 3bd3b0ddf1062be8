''' <summary>
''' Shows a PDF the program made (e.g. a billing's bank slip) in a dialog; Esc closes it.
''' </summary>
Public Class frm_pdf_visualizar

    Private Sub frm_pdf_visualizar_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
