''' <summary>
''' Carries an account's dates as plain strings; nothing here parses, checks or converts them.
''' </summary>
Public Class cls_financeiro_contas_datas
    Public Property DataEmissao As String
    Public Property DataVencimento As String
    Public Property DataExclusao As String
    Public Property DataAtualizacao As String
    Public Property DataLancamento As String
    Public Property DataHoraLancamento As String
    Public Property DataCompensado As String
    Public Property DataHoraCompensado As String
    ''' <summary>
    ''' Forms a range with DataFinal; nothing here enforces any order between the two.
    ''' </summary>
    Public Property DataInicial As String
    Public Property DataFinal As String
End Class
