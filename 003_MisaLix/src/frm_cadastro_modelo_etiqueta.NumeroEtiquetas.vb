' Keeps the label count equal to rows times columns, recalculated whenever either the rows or
' columns field loses focus.
Partial Public Class frm_cadastro_modelo_etiqueta
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtColunas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtColunas.LostFocus
        Try
            ' The AndAlso checks keep the implicit string-to-number comparisons from running on
            ' non-numeric text; zero, negative or non-numeric input leaves the previous count
            ' unchanged.
            If IsNumeric(txtLinhas.Text) AndAlso IsNumeric(txtColunas.Text) AndAlso (txtLinhas.Text > 0 And txtColunas.Text > 0) Then
                ' For example, 3 rows and 4 columns give 12.
                txtNumeroEtiquetas.Text = txtColunas.Text * txtLinhas.Text
            End If
        Catch ex As Exception
            ' Conversion errors go to GravaErroGeral instead of interrupting the user.
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try
    End Sub

    Private Sub txtLinhas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLinhas.LostFocus
        Try
            If IsNumeric(txtLinhas.Text) AndAlso IsNumeric(txtColunas.Text) AndAlso (txtLinhas.Text > 0 And txtColunas.Text > 0) Then
                txtNumeroEtiquetas.Text = txtColunas.Text * txtLinhas.Text
            End If
        Catch ex As Exception
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try
    End Sub

End Class
