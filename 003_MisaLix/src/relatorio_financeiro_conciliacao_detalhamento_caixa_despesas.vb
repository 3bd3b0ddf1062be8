''' <summary>
''' The cash's payments of a closing (gw_pagamento_caixa, PAGAMENTO rows) in the cash reconciliation
''' printout; its withdrawals (RETIRADA rows) use the same layout.
''' </summary>
Public Class relatorio_financeiro_conciliacao_detalhamento_caixa_despesas
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("", New String() {"descricao", "nome_cliente", "valor|n2"}, New String() {"Descrição", "Cliente", "Valor"}, New String() {"valor"}, 232)
    End Sub

End Class
