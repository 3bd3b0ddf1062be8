' Each rate-field keystroke is replaced by the character ValidaValorMonetarioDigitacao returns for
' the current text.
Imports DevExpress.XtraEditors

Public Class frm_ipiCupomFiscal
    Private Sub txtAliquota_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAliquota.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtAliquota.Text)
    End Sub
End Class
