''' <summary>
''' The payments of a printed quotation (gw_financeiro_prelancamento): kind, type, amount and due date.
''' </summary>
Public Class rpt_orcamento_pagamento
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("Condições de pagamento", New String() {"Descrição", "Tipo", "Valor|n2", "Vencimento|d"}, New String() {"Descrição", "Tipo", "Valor", "Vencimento"}, New String() {"Valor"}, 650)
    End Sub

End Class
