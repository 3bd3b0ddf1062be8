' Handles keyboard shortcuts for the combo form and styles layout cards marked as optional. The
' key handler does nothing while the form is disabled. Otherwise asterisk opens the observation,
' F5 finalizes and F9 searches a product. Escape finalizes only when the combo was changed, and
' otherwise re-enables and closes the form.
Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub VoltaTela()
        If AuteracaoCombo = True Then
            FinalizaCombo()
        Else
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub frm_combo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Multiply Then
            AbreObservacao()
        End If
        If e.KeyCode = Keys.F5 Then
            FinalizaCombo()
        End If
        If e.KeyCode = Keys.F9 Then
            ProcurarProduto()
        End If
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
    End Sub

    Private Sub lytViewSubGrupo_CustomDrawCardFieldValue(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)

        Try
            ' The Opcional field keeps its default look, and only the card's other fields are
            ' restyled.
            If e.Column.FieldName = "Opcional" Then
                Exit Sub
            End If
            Dim view As DevExpress.XtraGrid.Views.Layout.LayoutView = TryCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView)
            If view.GetRowCellValue(e.RowHandle, "Opcional").ToString = "1" Then
                e.Appearance.ForeColor = Color.White
                ' An alpha of 80 out of 255 gives a translucent black over the card background.
                e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
                ' Bold is added as a style, keeping the font's family and size.
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
