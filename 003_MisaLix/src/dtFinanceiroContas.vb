Partial Public Class dtFinanceiroContas

    Partial Class gw_financeiro_contasDataTable

    End Class

End Class
