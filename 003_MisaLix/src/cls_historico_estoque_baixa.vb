''' <summary>
''' Plain data holder for one record: eight private fields, each reached through a read/write
''' property whose getter returns the field and whose setter stores the given value unchanged. No
''' property reads one field to set another, so properties can be assigned in any order, and
''' instances share no state. Six fields are strings that stay Nothing until set. The other two are
''' typed as SetorOperacao and OperadorEstoque and keep their type's default until assigned.
''' </summary>
Public Class cls_historico_estoque_baixa
    Private _ocorrenciaIventario As String
    Private _setorOperacao As SetorOperacao
    Private _operadorEstoque As OperadorEstoque
    Private _setorPerdaConsumo As String
    Private _numeroReferencia As String
    Private _setorEstoque As String
    Private _subEstoque As String
    Private _descricaoOperacao As String

    Public Property DescricaoOperacao() As String
        Get
            Return _descricaoOperacao
        End Get
        Set(ByVal value As String)
            _descricaoOperacao = value
        End Set
    End Property

    Public Property SubEstoque() As String
        Get
            Return _subEstoque
        End Get
        Set(ByVal value As String)
            _subEstoque = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours this property name starts in lower case, but Visual Basic matches
    ''' names case-insensitively, so callers may write either spelling.
    ''' </summary>
    Public Property setorEstoque() As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property

    Public Property OcorrenciaIventario() As String
        Get
            Return _ocorrenciaIventario
        End Get
        Set(ByVal value As String)
            _ocorrenciaIventario = value
        End Set
    End Property

    Public Property NumeroReferencia() As String
        Get
            Return _numeroReferencia
        End Get
        Set(ByVal value As String)
            _numeroReferencia = value
        End Set
    End Property

    Public Property SetorPerdaConsumo() As String
        Get
            Return _setorPerdaConsumo
        End Get
        Set(ByVal value As String)
            _setorPerdaConsumo = value
        End Set
    End Property

    Public Property OperadorEstoque() As OperadorEstoque
        Get
            Return _operadorEstoque
        End Get
        Set(ByVal value As OperadorEstoque)
            _operadorEstoque = value
        End Set
    End Property

    Public Property SetorOperacao() As SetorOperacao
        Get
            Return _setorOperacao
        End Get
        Set(ByVal value As SetorOperacao)
            _setorOperacao = value
        End Set
    End Property
End Class
