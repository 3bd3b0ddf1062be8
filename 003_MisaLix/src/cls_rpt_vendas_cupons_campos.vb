''' <summary>
''' Holds one row of report data as plain auto-properties with no logic, so every value is whatever
''' the caller assigns, with numeric fields starting at 0 and strings at Nothing. Identifiers such
''' as NumeroCupom, NumeroPedido and NumeroFechamento are typed Double rather than an integer type.
''' Of the date-like fields, DataOperacao and DataExcluido are String, while only DataBase is a
''' DateTime that can be compared or used in date arithmetic without parsing.
''' </summary>
Public Class cls_rpt_vendas_cupons_campos

    Public Property NumeroCupom As Double
    Public Property NumeroPedido As Double
    Public Property DataOperacao As String
    Public Property DataBase As DateTime
    Public Property NumeroCaixa As Double
    Public Property NumeroFechamento As Double
    Public Property CpfCnpj As String
    Public Property Dinheiro As Double
    Public Property Cheque As Double
    Public Property Cartao As Double
    Public Property Ticket As Double
    Public Property Cortesia As Double
    Public Property Pendura As Double
    Public Property TotalProduto As Double
    Public Property TotalServico As Double
    Public Property TotalDesconto As Double
    Public Property TotalAcrescimo As Double
    Public Property LiquidoProduto As Double
    Public Property TotalRecebimento As Double
    Public Property Troco As Double
    Public Property Repique As Double
    Public Property Periodo As String
    Public Property Modulo As String
    Public Property NumeroConrtole As String
    Public Property Agrupamento As String
    Public Property NomeEntregador As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property Telefone As String
    Public Property Excluido As String
    Public Property DataExcluido As String
    Public Property Gerente As String
    Public Property Motivo As String
    Public Property NomeEmpresa As String

End Class
