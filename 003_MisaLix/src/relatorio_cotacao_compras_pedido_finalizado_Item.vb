''' <summary>
''' The items of one purchase order under the finished-order printout sent to the supplier.
''' </summary>
Public Class relatorio_cotacao_compras_pedido_finalizado_Item
    Inherits relatorio_cotacao_compras_itens_fornecedor
End Class
