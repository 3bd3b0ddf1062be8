' Picks the production entry or exit stock sector: each button sets the shared FormSetorEstoque
' string, opens frm_seleciona_setor_estoque modally, then focuses the matching description box.
Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EVENTOS"
    Private Sub btnAbreConsultaEstoqueEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbreConsultaEstoqueEntrada.Click

        Try
            ' Assigned before ShowDialog so the value is already set while the dialog runs.
            FormSetorEstoque = "ESTOQUE ENTRADA PRODUCAO"
            frm_seleciona_setor_estoque.ShowDialog()
            txtDescricaoEstoqueEntrada.Select()
        Catch ex As Exception
            ' A failure here is logged from the Err object and not rethrown, so the click simply
            ' ends.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub btnAbreConsultaEstoqueSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbreConsultaEstoqueSaida.Click

        Try
            FormSetorEstoque = "ESTOQUE SAIDA PRODUCAO"
            frm_seleciona_setor_estoque.ShowDialog()
            txtDescricaoEstoqueSaida.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

End Class
