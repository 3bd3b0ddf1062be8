''' <summary>
''' Carries a date range and two date texts. DataInicial and DataFinal are DateTime values that read
''' as DateTime.MinValue until set, while DataInventario and DataEstoque are raw strings that are
''' never parsed here.
''' </summary>
Public Class cls_historico_estoque_data

    Private _dataEstoque As String
    Private _dataInventario As String
    Private _dataInicial As DateTime
    Private _dataFinal As DateTime

    ''' <summary>
    ''' Nothing compares DataFinal with DataInicial, so a caller that needs a valid range must check
    ''' the order itself.
    ''' </summary>
    Public Property DataFinal() As DateTime
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As DateTime)
            _dataFinal = value
        End Set
    End Property

    Public Property DataInicial() As DateTime
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As DateTime)
            _dataInicial = value
        End Set
    End Property

    Public Property DataInventario() As String
        Get
            Return _dataInventario
        End Get
        Set(ByVal value As String)
            _dataInventario = value
        End Set
    End Property

    Public Property DataEstoque() As String
        Get
            Return _dataEstoque
        End Get
        Set(ByVal value As String)
            _dataEstoque = value
        End Set
    End Property
End Class
