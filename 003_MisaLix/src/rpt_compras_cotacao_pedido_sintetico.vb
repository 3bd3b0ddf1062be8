''' <summary>
''' The purchase orders of the chosen quotations, one line per order with its amounts.
''' </summary>
Public Class rpt_compras_cotacao_pedido_sintetico
    Inherits relatorio_estoque_listagem

    Public Sub New()
        MyBase.New("Pedidos de Compra - Sintético",
                   New String() {"numero_pedido", "numero_cotacao", "fantasia_pedido", "fantasia_fornecedor", "subtotal", "acrescimo", "desconto", "total"},
                   New String() {"Nº Pedido", "Nº Cotação", "Empresa", "Fornecedor", "Sub Total", "Acréscimo", "Desconto", "Total"})
        Empresa.Value = mdllicenca.NomeFantasia
    End Sub

End Class
