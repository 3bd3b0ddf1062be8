Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The finished stock transfer: the products that left the outgoing store and sector, with the
''' receiving side in the sub-report below.
''' </summary>
Public Class relatorio_estoque_transferencia_finalizada
    Inherits relatorio_estoque_listagem

    Friend RequisicaoSaidaPerca As New Parameter
    Friend WithEvents XrSubreport1 As New XRSubreport

    Public Sub New()
        MyBase.New("Transferência de Estoque",
                   New String() {"numero_transferencia", "fantasia_saida", "setor_saida", "codigo_produto", "descricao", "Und_Venda", "ValorUnitarioVenda", "estoque_fator_venda_anterior", "qtdinformada_fator_venda", "estoque_fator_venda_atual", "ValorEstoque"},
                   New String() {"Nº", "Empresa Saída", "Setor Saída", "Código", "Descrição", "Und.", "V. Unit.", "Est. Anterior", "Qtd.", "Est. Atual", "Valor"})
        CriaParametro(RequisicaoSaidaPerca, "RequisicaoSaidaPerca", "Saída")
        XrSubreport1.LocationFloat = New DevExpress.Utils.PointFloat(0, 28)
        XrSubreport1.SizeF = New SizeF(750, 40)
        ReportFooter.Controls.Add(XrSubreport1)
        ReportFooter.HeightF = 72
    End Sub

End Class
