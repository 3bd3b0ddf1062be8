''' <summary>
''' Holds the values for splitting a bill. It only stores what callers set and does not check any
''' totals against each other.
''' </summary>
Public Class cls_sub_vendas

#Region "Propriedades"

    Private _numeroPedido As Double
    Private _mesa As String
    ''' <summary>
    ''' Amounts use Decimal, so splitting them has no binary rounding error; the order number is a
    ''' Double.
    ''' </summary>
    Private _valorTotalConta As Decimal
    Private _valorServico As Decimal
    Private _divisaoConcluida As Boolean
    Private _imprimirProdutoProducao As Boolean
    Private _incluirTelefone As Boolean
    Private _limiteCupomSat As Boolean
    Private _deliveryNumeroTabela As Double
    Private _deliveryNomeTabela As String

    Public Property DeliveryNomeTabela() As String
        Get
            Return _deliveryNomeTabela
        End Get
        Set(ByVal value As String)
            _deliveryNomeTabela = value
        End Set
    End Property

    Public Property DeliveryNumeroTabela() As Double
        Get
            Return _deliveryNumeroTabela
        End Get
        Set(ByVal value As Double)
            _deliveryNumeroTabela = value
        End Set
    End Property


    Public Property LimiteCupomSat() As Boolean
        Get
            Return _limiteCupomSat
        End Get
        Set(value As Boolean)
            _limiteCupomSat = value
        End Set
    End Property

    Public Property IncluirTelefone() As Boolean
        Get
            Return _incluirTelefone
        End Get
        Set(value As Boolean)
            _incluirTelefone = value
        End Set
    End Property

    Public Property ImprimirProdutoProducao() As Boolean
        Get
            Return _imprimirProdutoProducao
        End Get
        Set(value As Boolean)
            _imprimirProdutoProducao = value
        End Set
    End Property

    Public Property DivisaoConcluida() As Boolean
        Get
            Return _divisaoConcluida
        End Get
        Set(value As Boolean)
            _divisaoConcluida = value
        End Set
    End Property

    Public Property ValorServico() As Decimal
        Get
            Return _valorServico
        End Get
        Set(value As Decimal)
            _valorServico = value
        End Set
    End Property

    Public Property ValorTotalConta() As Decimal
        Get
            Return _valorTotalConta
        End Get
        Set(value As Decimal)
            _valorTotalConta = value
        End Set
    End Property

    ''' <summary>
    ''' Mesa is a String here, while cls_utilitarios_fecha_conta holds the table or card number as a
    ''' Double. Convert it when passing a value between the two.
    ''' </summary>
    Public Property Mesa() As String
        Get
            Return _mesa
        End Get
        Set(value As String)
            _mesa = value
        End Set
    End Property

    Public Property NumeroPedido() As Double
        Get
            Return _numeroPedido
        End Get
        Set(value As Double)
            _numeroPedido = value
        End Set
    End Property

#End Region

End Class
