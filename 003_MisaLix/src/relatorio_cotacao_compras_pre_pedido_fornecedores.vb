''' <summary>
''' The items a supplier won in a finished quotation, under the pre-order printout.
''' </summary>
Public Class relatorio_cotacao_compras_pre_pedido_fornecedores
    Inherits relatorio_cotacao_compras_itens_fornecedor
End Class
