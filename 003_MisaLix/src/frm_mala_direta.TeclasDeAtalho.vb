' Responds to form events: each activation pins the window near the top of the screen, Escape
' calls VoltaTela, and Enter is replayed as Tab so focus moves on.
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_mala_direta_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This runs on every activation, so a window the user moved returns to 5 pixels from the
        ' top.
        Me.Top = 5
    End Sub

    Private Sub frm_mala_direta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
        If e.KeyCode = Keys.Enter Then
            ' SendKeys sends Tab to the active control, so focus follows the tab order.
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub frm_mala_direta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub
    Private Sub CarregaModelosEtiqueta()

        On Error GoTo Trata_Erro

        Exit Sub

Trata_Erro:
        ' Forwards the error number and description to GravaErroGeral.
        Call GravaErroGeral(Err.Number, Err.Description, Nothing)

    End Sub

End Class
