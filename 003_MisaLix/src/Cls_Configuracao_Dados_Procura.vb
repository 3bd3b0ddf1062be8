''' <summary>
''' Holds search settings: two nested option objects, one for product column flags and one for
''' filter flags, plus a selected search form and a search sector. Both nested objects are created
''' along with the parent, so they start non-Nothing. Each property only reads or writes its backing
''' field, with no validation or change notification. Because of that, callers can set the values in
''' any order.
''' </summary>
Public Class cls_configuracao_dados_procura
    ''' <summary>
    ''' These are public fields, not properties, so callers can replace either nested object, even
    ''' with Nothing; the New initializer only sets the starting state.
    ''' </summary>
    Public ColunasProduto As New cls_configuracao_dados_procura_colunas_produto
    Public Filtro As New cls_configuracao_dados_procura_filtro

    ''' <summary>
    ''' Each backing field holds its type's default value until the matching property is assigned.
    ''' </summary>
    Private _setorProcura As SetorProcura
    Private _formularioProcura As FormularioProcura

    Public Property FormularioProcura As FormularioProcura
        Get
            Return Me._formularioProcura
        End Get
        Set(value As FormularioProcura)
            Me._formularioProcura = value
        End Set
    End Property


    Public Property SetorProcura As SetorProcura
        Get
            Return Me._setorProcura
        End Get
        Set(value As SetorProcura)
            Me._setorProcura = value
        End Set
    End Property

End Class

''' <summary>
''' All three flags start False, and each one is independent of the others.
''' </summary>
Public Class cls_configuracao_dados_procura_colunas_produto

    Private _exibirPrecoCompra As Boolean
    Private _exibirPrecoVenda As Boolean
    Private _exibirEstoque As Boolean

    Public Property ExibirEstoque As Boolean
        Get
            Return Me._exibirEstoque
        End Get
        Set(value As Boolean)
            Me._exibirEstoque = value
        End Set
    End Property


    Public Property ExibirPrecoVenda As Boolean
        Get
            Return Me._exibirPrecoVenda
        End Get
        Set(value As Boolean)
            Me._exibirPrecoVenda = value
        End Set
    End Property

    Public Property ExibirPrecoCompra As Boolean
        Get
            Return Me._exibirPrecoCompra
        End Get
        Set(value As Boolean)
            Me._exibirPrecoCompra = value
        End Set
    End Property

End Class

''' <summary>
''' Both filter flags start False. Nothing here checks combinations of them, so any pairing is
''' accepted.
''' </summary>
Public Class cls_configuracao_dados_procura_filtro
    Private _naoExibirProdutoEstoque As Boolean
    Private _somenteProdutoComValorVenda As Boolean


    Public Property SomenteProdutoComValorVenda As Boolean
        Get
            Return Me._somenteProdutoComValorVenda
        End Get
        Set(value As Boolean)
            Me._somenteProdutoComValorVenda = value
        End Set
    End Property

    ''' <summary>
    ''' This name is phrased negatively, unlike its sibling, so True is the restricting value; keep
    ''' that polarity when mapping it to or from stored settings.
    ''' </summary>
    Public Property NaoExibirProdutoEstoque As Boolean
        Get
            Return Me._naoExibirProdutoEstoque
        End Get
        Set(value As Boolean)
            Me._naoExibirProdutoEstoque = value
        End Set
    End Property
End Class
