Imports DevExpress.XtraReports.UI

''' <summary>
''' The finished production: the products made, each with the stock before and after in its sector,
''' and the inputs used in the sub-report below.
''' </summary>
Public Class relatorio_estoque_producao_produto_finalizada
    Inherits relatorio_estoque_listagem

    Friend WithEvents subReportProducaoProduto As New XRSubreport

    Public Sub New()
        MyBase.New("Produção",
                   New String() {"numero_requisicao", "setor_origem", "codigo_produto", "descricao_produto", "Und_Venda", "ValorUnitarioVenda", "estoque_fator_venda_anterior", "qtdinformada_fator_venda", "estoque_fator_venda_atual", "ValorEstoque"},
                   New String() {"Nº", "Setor", "Código", "Descrição", "Und.", "V. Unit.", "Est. Anterior", "Qtd.", "Est. Atual", "Valor"})
        subReportProducaoProduto.LocationFloat = New DevExpress.Utils.PointFloat(0, 28)
        subReportProducaoProduto.SizeF = New SizeF(750, 40)
        ReportFooter.Controls.Add(subReportProducaoProduto)
        ReportFooter.HeightF = 72
    End Sub

End Class
