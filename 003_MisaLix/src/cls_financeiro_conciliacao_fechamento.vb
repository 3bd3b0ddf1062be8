''' <summary>
''' Holds an emission date as plain text through one read-write property backed by a private field.
''' </summary>
Public Class cls_financeiro_conciliacao_fechamento
    Private _dataEmissao As String
    Public Property DataEmissao() As String
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As String)
            _dataEmissao = value
        End Set
    End Property
End Class
