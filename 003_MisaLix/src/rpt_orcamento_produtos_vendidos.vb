''' <summary>
''' The products sold in a quotation (gw_orcamento) in its summary.
''' </summary>
Public Class rpt_orcamento_produtos_vendidos
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("", New String() {"codigo_produto", "descricao", "qtd|n2", "valor_unitario|n2", "total_produto|n2"},
                   New String() {"Código", "Descrição", "Qtd.", "V. Unit.", "Total"}, New String() {"total_produto"}, 650)
    End Sub

End Class
