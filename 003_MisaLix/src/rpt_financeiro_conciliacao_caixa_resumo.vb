Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The reconciliation by payment: cash register, system and finance values and their differences.
''' </summary>
Public Class rpt_financeiro_conciliacao_caixa_resumo
    Inherits relatorio_estoque_listagem


    Public Sub New()
        MyBase.New("Resumo",
                   New String() {"FormaPagamento", "EspeciePagamento", "ValorCaixa", "ValorSistema", "DiferencaCaixaSistema", "ValorFinanceiro", "DiferencaoFinanceiroSistema"},
                   New String() {"Pagamento", "Espécie", "Caixa", "Sistema", "Caixa (-) Sistema", "Financeiro", "Financeiro (-) Sistema"})
    End Sub

End Class
