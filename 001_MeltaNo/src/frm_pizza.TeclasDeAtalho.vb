' Maps keyboard shortcuts on the pizza form: Escape leaves, F5 finalizes, F9 searches a product
' and numpad multiply opens the observation entry.
Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub VoltarTela()
        ' While AuteracaoCombo is True, Escape finalizes the pizza instead of closing the form.
        If AuteracaoCombo = True Then
            FinalizaPizza()
        Else
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub frm_pizza_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If

        If e.KeyCode = Keys.F5 Then
            FinalizaPizza()
        End If

        If e.KeyCode = Keys.F9 Then
            ProcurarProduto()
        End If
        If e.KeyCode = Keys.Multiply Then
            AbreObservacao()
        End If
    End Sub


End Class
