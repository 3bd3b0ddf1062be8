''' <summary>
''' The finance's debts of a closing (gw_financeiro_preconciliacao, DEBITO rows) in the cash reconciliation printout.
''' </summary>
Public Class relatorio_financeiro_detalhamento_financeiro_despesas
    Inherits relatorio_financeiro_conciliacao_detalhamento_financeiro_receitas

    Public Sub New()
        MyBase.New("Credor")
    End Sub

End Class
