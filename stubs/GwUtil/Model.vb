' Stands in for the maker's GwUtil models: a reseller's answer and a customer's package (maintenance and order lines).
Namespace GwUtil

    Public Class RespostaRevendaModel
        Public Property produtos As List(Of gw_produto)
        Public Property tabela_preco As gw_produto_tabela
        Public Property cliente As gw_clientes
    End Class

End Namespace

Namespace GwUtil.Model

    Public Class PacoteGwViewModel
        Public Property Manutencao As gw_sistema_manutencao
        Public Property Pedido As List(Of gw_orcamento)
    End Class

End Namespace
