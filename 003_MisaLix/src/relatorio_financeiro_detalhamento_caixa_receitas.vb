''' <summary>
''' The cash's receipts of a closing (gw_preconciliacao rows) in the cash reconciliation printout.
''' </summary>
Public Class relatorio_financeiro_detalhamento_caixa_receitas
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("", New String() {"descricao_pag", "tipo_pag", "valor|n2"}, New String() {"Recebimento", "Tipo", "Valor"}, New String() {"valor"}, 232)
    End Sub

End Class
