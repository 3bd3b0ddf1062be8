''' <summary>
''' The items of a supplier's generated order, under the orders printout.
''' </summary>
Public Class relatorio_cotacao_compras_pedido_realizado_fornecedores
    Inherits relatorio_cotacao_compras_itens_fornecedor
End Class
