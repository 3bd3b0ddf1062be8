''' <summary>
''' Stores one favorite entry that links a store, an operator and a product with a title, a stock
''' sector text, a timestamp and an excluido flag. Each property is a straight get and set over its
''' field, with no checks, so callers decide which fields must be filled. Identifiers and codes are
''' kept as Double, not Integer, so a Double-to-Integer conversion is needed wherever another class
''' holds the same code as an Integer.
''' </summary>
Public Class cls_inventario_favorito
    ''' <summary>
    ''' All three are Double; whole-number codes stay exact up to 2^53, so a code like 1050 reads
    ''' back unchanged.
    ''' </summary>
    Private _id, _idloja, _codigo_operador As Double
    Private _nome_operador As String
    ''' <summary>
    ''' This field starts at 01/01/0001 00:00 until a timestamp is assigned; the setter keeps any
    ''' time part as given.
    ''' </summary>
    Private _datahora As DateTime
    Private _excluido As Integer

    Private _titulo, _setor_estoque As String
    ''' <summary>
    ''' The product code is a Double here; another shown product class stores its code as a String.
    ''' </summary>
    Private _codigo_produto As Double
    Private _descricao_produto As String

    Public Property id As Double
        Get
            Return _id
        End Get
        Set(ByVal value As Double)
            _id = value
        End Set
    End Property

    Public Property idloja As Double
        Get
            Return _idloja
        End Get
        Set(ByVal value As Double)
            _idloja = value
        End Set
    End Property


    Public Property codigo_operador As Double
        Get
            Return _codigo_operador
        End Get
        Set(ByVal value As Double)
            _codigo_operador = value
        End Set
    End Property

    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(ByVal value As String)
            _nome_operador = value
        End Set
    End Property

    Public Property datahora As Date
        Get
            Return _datahora
        End Get
        Set(ByVal value As Date)
            _datahora = value
        End Set
    End Property

    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(ByVal value As Integer)
            _excluido = value
        End Set
    End Property

    Public Property titulo As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    Public Property setor_estoque As String
        Get
            Return _setor_estoque
        End Get
        Set(ByVal value As String)
            _setor_estoque = value
        End Set
    End Property

    Public Property codigo_produto As Double
        Get
            Return _codigo_produto
        End Get
        Set(ByVal value As Double)
            _codigo_produto = value
        End Set
    End Property

    Public Property descricao_produto As String
        Get
            Return _descricao_produto
        End Get
        Set(ByVal value As String)
            _descricao_produto = value
        End Set
    End Property


End Class
