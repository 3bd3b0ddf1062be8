' Holds one product line of an inventory count: identification and grouping text, purchase price,
' sale and purchase units, and, per unit, the previous, counted and difference quantities with a
' factor. No property computes anything. Differences, totals and factors are stored as assigned,
' so callers must keep them consistent with each other. Most quantities are Double, while the
' total sale quantity is Decimal, and mixing the two in arithmetic gives Double results. Unset
' numbers read 0 and unset strings read Nothing.
Imports System
Public Class cls_inventario_produto
    Private _codigo_produto As Double
    Private _descricao_produto, _grupo, _subgrupo As String
    Private _preco_compra As Double
    Private _und_venda, _und_compra As String
    ''' <summary>
    ''' The underscore continuations make this one declaration, so all eight quantity and factor
    ''' fields are Double and start at 0.
    ''' </summary>
    Private _qtdanterior_venda _
    , _qtdanterior_compra _
    , _contada_compra _
    , _contada_venda _
    , _diferenca_compra _
    , _diferenca_venda _
    , _fator_compra _
    , _fator_venda As Double

    Private _und_selecionada As String
    Private _observacao_produto As String

    ''' <summary>
    ''' The lowercase keyword names the same Decimal type, since VB keywords ignore case; assigning
    ''' a Double result to this field is a narrowing conversion.
    ''' </summary>
    Private _qtdTotalVenda   As decimal

    Public Property QtdTotalVenda As Decimal
        Get
            Return _qtdTotalVenda
        End Get
        Set(value As Decimal)
            _qtdTotalVenda = value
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

    Public Property grupo As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property
    Public Property subgrupo As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property
    Public Property preco_compra As Double
        Get
            Return _preco_compra
        End Get
        Set(ByVal value As Double)
            _preco_compra = value
        End Set
    End Property
    Public Property und_venda As String
        Get
            Return _und_venda
        End Get
        Set(ByVal value As String)
            _und_venda = value
        End Set
    End Property
    Public Property und_compra As String
        Get
            Return _und_compra
        End Get
        Set(ByVal value As String)
            _und_compra = value
        End Set
    End Property

    Public Property qtdanterior_venda As Double
        Get
            Return _qtdanterior_venda
        End Get
        Set(ByVal value As Double)
            _qtdanterior_venda = value
        End Set
    End Property


    Public Property qtdanterior_compra As Double
        Get
            Return _qtdanterior_compra
        End Get
        Set(ByVal value As Double)
            _qtdanterior_compra = value
        End Set
    End Property

    Public Property contada_compra As Double
        Get
            Return _contada_compra
        End Get
        Set(ByVal value As Double)
            _contada_compra = value
        End Set
    End Property

    Public Property contada_venda As Double
        Get
            Return _contada_venda
        End Get
        Set(ByVal value As Double)
            _contada_venda = value
        End Set
    End Property

    ''' <summary>
    ''' Neither difference is derived from contada and qtdanterior here, so a stored value can
    ''' disagree with, for example, 10 counted minus 8 previous.
    ''' </summary>
    Public Property diferenca_compra As Double
        Get
            Return _diferenca_compra
        End Get
        Set(ByVal value As Double)
            _diferenca_compra = value
        End Set
    End Property


    Public Property diferenca_venda As Double
        Get
            Return _diferenca_venda
        End Get
        Set(ByVal value As Double)
            _diferenca_venda= value
        End Set
    End Property


    ''' <summary>
    ''' Factors are only stored; nothing in this class multiplies or divides by them.
    ''' </summary>
    Public Property fator_compra As Double
        Get
            Return _fator_compra
        End Get
        Set(ByVal value As Double)
            _fator_compra= value
        End Set
    End Property


    Public Property fator_venda As String
        Get
            Return _fator_venda
        End Get
        Set(ByVal value As String)
            _fator_venda = value
        End Set
    End Property

    ''' <summary>
    ''' This is free text, and nothing checks that it matches und_venda or und_compra.
    ''' </summary>
    Public Property und_selecionada As String
        Get
            Return _und_selecionada
        End Get
        Set(ByVal value As String)
            _und_selecionada = value
        End Set
    End Property


    Public Property observacao_produto As String
        Get
            Return _observacao_produto
        End Get
        Set(ByVal value As String)
            _observacao_produto = value
        End Set
    End Property


End Class
