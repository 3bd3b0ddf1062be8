''' <summary>
''' Stores one inventory reading: five Double quantities and two strings, each exposed by a property
''' that returns or overwrites its field without checks. Quantities may therefore be negative or
''' fractional, and nothing here derives one quantity from another.
''' </summary>
Public Class cls_historico_estoque_inventario

    Private _qtdAcertoVenda As Double
    Private _qtdAcertoCompras As Double
    Private _qtdAnteriorVenda As Double
    Private _qtdAnteriorCompra As Double
    Private _nomeOperadorIventario As String
    Private _obsProduto As String
    Private _qtdInventarioRealizado As Double

    ''' <summary>
    ''' Double holds quantities such as 2.5 exactly, but sums of decimals may drift: 0.1 + 0.2 gives
    ''' 0.30000000000000004, so compare totals with a tolerance.
    ''' </summary>
    Public Property QtdInventarioRealizado() As Double
        Get
            Return _qtdInventarioRealizado
        End Get
        Set(ByVal value As Double)
            _qtdInventarioRealizado = value
        End Set
    End Property

    Public Property ObsProduto() As String
        Get
            Return _obsProduto
        End Get
        Set(ByVal value As String)
            _obsProduto = value
        End Set
    End Property

    Public Property NomeOperadorIventario() As String
        Get
            Return _nomeOperadorIventario
        End Get
        Set(ByVal value As String)
            _nomeOperadorIventario = value
        End Set
    End Property

    ''' <summary>
    ''' The previous and adjustment quantities for purchase and sale are four separate fields that
    ''' read 0 until assigned, so a caller cannot tell an unset value from a real zero.
    ''' </summary>
    Public Property QtdAnteriorCompra() As Double
        Get
            Return _qtdAnteriorCompra
        End Get
        Set(ByVal value As Double)
            _qtdAnteriorCompra = value
        End Set
    End Property

    Public Property QtdAnteriorVenda() As Double
        Get
            Return _qtdAnteriorVenda
        End Get
        Set(ByVal value As Double)
            _qtdAnteriorVenda = value
        End Set
    End Property

    Public Property QtdAcertoCompras() As Double
        Get
            Return _qtdAcertoCompras
        End Get
        Set(ByVal value As Double)
            _qtdAcertoCompras = value
        End Set
    End Property

    Public Property QtdAcertoVenda() As Double
        Get
            Return _qtdAcertoVenda
        End Get
        Set(ByVal value As Double)
            _qtdAcertoVenda = value
        End Set
    End Property
End Class
