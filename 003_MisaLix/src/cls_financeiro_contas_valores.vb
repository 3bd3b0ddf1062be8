''' <summary>
''' Carries an account's amounts, discount and payment method; every amount, percentage and day
''' count is text that callers must parse.
''' </summary>
Public Class cls_financeiro_contas_valores
    Public Property ValorBruto As String
    Public Property Acrescimo As String
    Public Property Desconto As String
    Public Property ValorLiquido As String
    Public Property FormaPagamento As String
    Public Property tipoPagamento As String
    Public Property DescontoPorcentagem As String
    Public Property DiasPagamento As String
    ''' <summary>
    ''' The five Antigo flags are independent Booleans that default to False; nothing stops several
    ''' being set at once.
    ''' </summary>
    Public Property DinheiroAntigo As Boolean
    Public Property ChequeAntigo As Boolean
    Public Property CartaoAntigo As Boolean
    Public Property TicketAntigo As Boolean
    Public Property BoletoAntigo As Boolean
    Public Property EspecieFormaPagamento As String
    Public Property EspecieCadastrada As String
End Class
