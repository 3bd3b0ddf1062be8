''' <summary>
''' Describes a product line in a stock history: thirteen private fields behind read/write
''' properties, mixing strings, Doubles and one UnidadeProduto value. Every getter returns its field
''' and every setter overwrites it. The class keeps no invariant between quantities, units and
''' values, so any consistency must come from the code that fills it.
''' </summary>
Public Class cls_historico_estoque_produto

    Private _idLojaCadastro As String
    Private _setorEstoque As String
    Private _qtdUndVenda As Double
    Private _qtdUndCompra As Double
    Private _undVenda As String
    Private _undCompra As String
    Private _codigoProduto As String
    Private _unidadeSelecionada As UnidadeProduto
    Private _qtdTotalVendaInformada As Double
    Private _qtdTotalCompraInformada As Double
    Private _nomeFantasiaEmpresaOperacao As String
    Private _valorOperacao As Double
    Private _valorEstoque As Double

    ''' <summary>
    ''' ValorEstoque and ValorOperacao are independent Doubles, and nothing here multiplies a
    ''' quantity by a price, so each must be assigned explicitly and otherwise reads 0.
    ''' </summary>
    Public Property ValorEstoque() As Double
        Get
            Return _valorEstoque
        End Get
        Set(ByVal value As Double)
            _valorEstoque = value
        End Set
    End Property


    Public Property ValorOperacao() As Double
        Get
            Return _valorOperacao
        End Get
        Set(ByVal value As Double)
            _valorOperacao = value
        End Set
    End Property

    Public Property NomeFantasiaEmpresaOperacao() As String
        Get
            Return _nomeFantasiaEmpresaOperacao
        End Get
        Set(ByVal value As String)
            _nomeFantasiaEmpresaOperacao = value
        End Set
    End Property

    ''' <summary>
    ''' The informed totals are not tied to QtdUndCompra or QtdUndVenda, so setting one leaves the
    ''' others untouched.
    ''' </summary>
    Public Property QtdTotalCompraInformada() As Double
        Get
            Return _qtdTotalCompraInformada
        End Get
        Set(ByVal value As Double)
            _qtdTotalCompraInformada = value
        End Set
    End Property

    Public Property QtdTotalVendaInformada() As Double
        Get
            Return _qtdTotalVendaInformada
        End Get
        Set(ByVal value As Double)
            _qtdTotalVendaInformada = value
        End Set
    End Property

    ''' <summary>
    ''' UnidadeSelecionada is stored as given and is not checked against the UndCompra or UndVenda
    ''' strings.
    ''' </summary>
    Public Property UnidadeSelecionada() As UnidadeProduto
        Get
            Return _unidadeSelecionada
        End Get
        Set(ByVal value As UnidadeProduto)
            _unidadeSelecionada = value
        End Set
    End Property

    Public Property CodigoProduto() As String
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As String)
            _codigoProduto = value
        End Set
    End Property

    ''' <summary>
    ''' Unit names are free text, so an empty or Nothing value is accepted and returned as is.
    ''' </summary>
    Public Property UndCompra() As String
        Get
            Return _undCompra
        End Get
        Set(ByVal value As String)
            _undCompra = value
        End Set
    End Property

    Public Property UndVenda() As String
        Get
            Return _undVenda
        End Get
        Set(ByVal value As String)
            _undVenda = value
        End Set
    End Property

    Public Property QtdUndCompra() As Double
        Get
            Return _qtdUndCompra
        End Get
        Set(ByVal value As Double)
            _qtdUndCompra = value
        End Set
    End Property

    Public Property QtdUndVenda() As Double
        Get
            Return _qtdUndVenda
        End Get
        Set(ByVal value As Double)
            _qtdUndVenda = value
        End Set
    End Property

    ''' <summary>
    ''' This SetorEstoque is separate from the setorEstoque property of cls_historico_estoque_baixa.
    ''' The two classes share no field, so copying a value between them is the caller's job.
    ''' </summary>
    Public Property SetorEstoque() As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property

    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
End Class
