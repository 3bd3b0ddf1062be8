''' <summary>Report of the discounts (gw_caddesconto) of the ticked stores, each with its subgroups' discounts below it.</summary>
Public Class frm_relatorio_cadDesconto
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_cadDesconto, "CarregaDesconto", "Relatório de Descontos")
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Dim descontos As DataTable = MyBase.CarregaLista()
        Dim subgrupos As DataTable = Nothing
        For Each linha As DataRow In descontos.Rows
            subgrupos = relatorio.CarregaDescontoSubGrupo(linha("id"), subgrupos)
        Next
        If subgrupos IsNot Nothing Then
            Dim tabelas As New DataSet
            tabelas.Tables.AddRange({descontos, subgrupos})
            tabelas.Relations.Add("SubGrupos", descontos.Columns("id"), subgrupos.Columns("Id Referencia"), False)
        End If
        Return descontos
    End Function
End Class
