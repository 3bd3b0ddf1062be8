' Plain holder for purchase settings, with auto-properties only and no logic or validation;
' numbers, codes, quantities and prices are all stored as Double.
Imports GwUtil.GestaoWeb.Utils

Public Class cls_configuracoes_compras

    Public Property NumeroCotacao As Double
    Public Property NumeroPedido As Double
    Public Property CodigoProduto As Double
    Public Property QtdCotada As Double
    Public Property ValorUnitario As Double
    Public Property FinalizadoVencedor As Boolean
    Public Property SetorEmailCotacao As SetorEmailCotacao
    Public Property SomenteVencedorCotacao As Boolean
    Public Property SetorEstoque As String

End Class
