''' <summary>
''' The maker's scheduled discounts on a customer's monthly charges: the charges (maintenance lines) come
''' from the maker's licence manager, which answers only for the maker's own licence.
''' </summary>
Public Class frm_sistema_programa_desconto

    Private Sub CarregaManutencoes()
        Try
            grdControlManutencao.DataSource = Nothing
            If Not IsNumeric(txtCodigoCliente.Text) Then Exit Sub
            grdControlManutencao.DataSource = gestorLicenca.ObterDadosManutencao(CLng(txtCodigoCliente.Text))
            grdViewManutencao.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnAtualizar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtualizar.ItemClick
        CarregaManutencoes()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaManutencoes()
    End Sub

    Private Sub frm_sistema_programa_desconto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then CarregaManutencoes()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
