''' <summary>
''' Holds one item row as auto-properties with no logic, so Subtotal, Desconto, Acrescimo and Total
''' are stored as given and are never computed here from Unitario and Qtd.
''' </summary>
Public Class cls_rpt_vendas_cupons_produtos

    Public Property CodigoProduto As Double
    Public Property DescricaoProduto As String
    Public Property Unitario As Double
    Public Property Und As String
    Public Property Qtd As Double
    Public Property Subtotal As Double
    Public Property Desconto As Double
    Public Property Acrescimo As Double
    Public Property Total As Double
    Public Property IdlojaCadastro As Double
    Public Property NumeroPedido As Double
    Public Property NumeroFechamento As Double
    Public Property NumeroCupom As Double

End Class
