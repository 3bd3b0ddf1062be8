''' <summary>
''' Month by month, what was sold (gw_recebimento_mov) against what was bought (gw_compras_entrada) in the period.
''' </summary>
Public Class frm_relatorio_vendascompras
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório Vendas x Compras", True)
        Name = "frm_relatorio_vendascompras"
        ColunasMoeda = {"Vendas", "Compras", "Resultado"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select mes as `Mês`,sum(vendas) as `Vendas`,sum(compras) as `Compras`,sum(vendas)-sum(compras) as `Resultado` from (select date_format(data_base,'%Y/%m') as mes,total_recebimento as vendas,0 as compras from gw_recebimento_mov where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 " & "union all select date_format(data_base,'%Y/%m'),0,total_nfe from gw_compras_entrada where excluido=0 and idloja {lojas} and data_base between @p0 and @p1) as movimento group by mes order by mes", Inicio, Fim)
    End Function
End Class
