''' <summary>
''' Componente de um produto montado (gw_produto_montado), levado por cls_produto_venda.Montado.
''' </summary>
Public Class cls_produto_venda_montado
    Public Property Montado As Boolean
    Public Property CodigoProduto As Double
    Public Property DescricaoProduto As String
    Public Property Qtd As Double
End Class
