''' <summary>
''' The cash's withdrawals of a closing (gw_pagamento_caixa, RETIRADA rows) in the cash reconciliation printout.
''' </summary>
Public Class relatorio_financeiro_detalhamento_caixa_retiradas
    Inherits relatorio_financeiro_conciliacao_detalhamento_caixa_despesas

End Class
