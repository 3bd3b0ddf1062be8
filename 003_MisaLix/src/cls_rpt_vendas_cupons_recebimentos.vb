''' <summary>
''' Holds one payment row as auto-properties; Valor is Double, while FormaPagamento and Especie are
''' free text.
''' </summary>
Public Class cls_rpt_vendas_cupons_recebimentos

    Public Property NumeroPedido As Double
    Public Property NumeroCupom As Double
    Public Property NumeroFechamento As Double
    Public Property FormaPagamento As String
    Public Property Especie As String
    Public Property Valor As Double
End Class
