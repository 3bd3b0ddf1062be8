' Holds one product line of a stock requisition: a product code kept as text, a selected unit, the
' quantity as typed, a note, grouping text, and three Decimal quantities. Each property only
' stores and returns its field. Nothing parses the typed quantity into the Decimal values or adds
' the purchase and sale quantities into the total, so callers must fill and keep all of these
' consistent themselves.
Imports System
Public Class cls_requisicao_estoque_produto

    Private _codigoProduto As String
    Private _unidadeSelecionada As UnidadeProduto
    ''' <summary>
    ''' The quantity stays as the text that was entered; this class never parses it, so something
    ''' like 2,5 is stored exactly as written.
    ''' </summary>
    Private _qtdInfomada As String
    Private _obsRequicao As String
    Private _grupo, _subgrupo As String

    Private _qtdCompra As Decimal
    Private _qtdVenda As Decimal
    ''' <summary>
    ''' The three Decimal quantities start at 0, and QtdTotalVenda is not computed from QtdCompra or
    ''' QtdVenda here.
    ''' </summary>
    Private _qtdTotalVenda As Decimal

    Public Property QtdTotalVenda As Decimal
        Get
            Return _qtdTotalVenda
        End Get
        Set(value As Decimal)
            _qtdTotalVenda = value
        End Set
    End Property

    Public Property QtdVenda As Decimal
        Get
            Return _qtdVenda
        End Get
        Set(value As Decimal)
            _qtdVenda = value
        End Set
    End Property

    Public Property QtdCompra As Decimal
        Get
            Return _qtdCompra
        End Get
        Set(value As Decimal)
            _qtdCompra = value
        End Set
    End Property

    Public Property ObsRequicao() As String
        Get
            Return _obsRequicao
        End Get
        Set(ByVal value As String)
            _obsRequicao = value
        End Set
    End Property

    Public Property QtdInfomada() As String
        Get
            Return _qtdInfomada
        End Get
        Set(ByVal value As String)
            _qtdInfomada = value
        End Set
    End Property

    ''' <summary>
    ''' This class only holds the assigned UnidadeProduto value and never reads it to choose between
    ''' QtdCompra and QtdVenda.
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

    Public Property grupo As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property

    Public Property subGrupo As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property

End Class
