' Keeps the rate text box numeric: each keystroke is filtered through
' ValidaValorMonetarioDigitacao, and any edit that leaves non-numeric text clears the box.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public Class frm_CofinsAliquota

    Private Sub txtAliquota_EditValueChanged(sender As Object, e As EventArgs) Handles txtAliquota.EditValueChanged
        Try
            ' Catches pasted or programmatic text that the KeyPress filter never sees.
            If Not IsNumeric(txtAliquota.Text) Then
                txtAliquota.Text = ""
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub


    Private Sub txtAliquota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquota.KeyPress
        ' The typed key is replaced with whatever character the helper returns.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtAliquota.Text)
    End Sub
End Class
