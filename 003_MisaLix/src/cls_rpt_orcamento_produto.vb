''' <summary>
''' Holds one product line with Double numeric fields; nothing here derives subtotal or
''' total_produto from valor_unitario, qtd, desconto or acrescimo.
''' </summary>
Public Class cls_rpt_orcamento_produto
    Public Property codigo_produto As Double
    Public Property descricao As String
    Public Property und As String
    Public Property valor_unitario As Double
    Public Property qtd As Double
    Public Property subtotal As Double
    Public Property desconto As Double
    Public Property acrescimo As Double
    Public Property total_produto As Double
    Public Property obs As String
    Public Property descricao_produto As String
End Class
