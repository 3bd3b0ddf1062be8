Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The products of the coupons listed by the coupons report (cls_rpt_vendas_cupons_produtos).
''' </summary>
Public Class rpt_vendas_cupons_produtos
    Inherits relatorio_estoque_listagem


    Public Sub New()
        MyBase.New("Produtos",
                   New String() {"CodigoProduto", "DescricaoProduto", "Und", "Qtd", "Unitario", "Subtotal", "Desconto", "Acrescimo", "Total"},
                   New String() {"Código", "Descrição", "Und", "Qtd", "Unitário", "Subtotal", "Desconto", "Acréscimo", "Total"})
    End Sub

End Class
