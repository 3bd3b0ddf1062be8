''' <summary>
''' Month by month, the sales (gw_recebimento_mov) against the expenses due (gw_financeiro_contas, DEBITO) in the period, and the share of the sales the expenses take: at 100% the month breaks even.
''' </summary>
Public Class frm_relatorio_pontoesquilibrio
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório Ponto de Equilíbrio", True)
        Name = "frm_relatorio_pontoesquilibrio"
        ColunasMoeda = {"Vendas", "Despesas", "Resultado"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select mes as `Mês`,sum(vendas) as `Vendas`,sum(despesas) as `Despesas`,sum(vendas)-sum(despesas) as `Resultado`,round(if(sum(vendas)>0,sum(despesas)/sum(vendas)*100,0),2) as `Ponto de Equilíbrio (%)` from (select date_format(data_base,'%Y/%m') as mes,total_recebimento as vendas,0 as despesas from gw_recebimento_mov where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 " & "union all select date_format(data_vencimento,'%Y/%m'),0,liquido from gw_financeiro_contas where excluido=0 and setor_financeiro='DEBITO' and idloja {lojas} and data_vencimento between @p0 and @p1) as movimento group by mes order by mes", Inicio, Fim)
    End Function
End Class
