''' <summary>
''' Client report form whose Load handler does nothing.
''' </summary>
Public Class frm_relatorio_clientes

    Private Sub frm_mala_direta_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub


   
End Class
