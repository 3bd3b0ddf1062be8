''' <summary>
''' Sub-report of the returned requisitions: the products that entered a sector in one requisition.
''' </summary>
Public Class relatorio_requisicao_mercadoria_volta_entrada
    Inherits relatorio_estoque_listagem

    Public Sub New()
        MyBase.New("Entrada",
                   New String() {"codigo_produto", "descricao_produto", "und_venda", "ValorUnitario", "estoque_fator_venda_anterior", "qtd_informada", "estoque_fator_venda_atual", "ValorEstoque"},
                   New String() {"Código", "Descrição", "Und.", "V. Unit.", "Est. Anterior", "Qtd.", "Est. Atual", "Valor"})
    End Sub

End Class
