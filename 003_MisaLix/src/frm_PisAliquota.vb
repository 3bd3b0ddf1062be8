' Keeps the rate field numeric: keystrokes pass through ValidaValorMonetarioDigitacao, and any
' edit that leaves non-numeric text clears the field.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Public Class frm_PisAliquota

    Private Sub txtAliquota_EditValueChanged(sender As Object, e As EventArgs) Handles txtAliquota.EditValueChanged
        Try
            If Not IsNumeric(txtAliquota.Text) Then
                txtAliquota.Text = ""
            End If
        Catch ex As Exception
            ' Errors are logged with their number and description instead of reaching the user.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtAliquota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquota.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtAliquota.Text)
    End Sub
End Class
