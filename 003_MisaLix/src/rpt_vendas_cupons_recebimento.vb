Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The payments of the coupons listed by the coupons report (cls_rpt_vendas_cupons_recebimentos).
''' </summary>
Public Class rpt_vendas_cupons_recebimento
    Inherits relatorio_estoque_listagem


    Public Sub New()
        MyBase.New("Recebimentos",
                   New String() {"FormaPagamento", "Especie", "Valor"},
                   New String() {"Forma de Pagamento", "Espécie", "Valor"})
    End Sub

End Class
