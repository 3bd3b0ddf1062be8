''' <summary>
''' The finance's accounts of a closing (gw_financeiro_preconciliacao, CREDITO rows) in the cash
''' reconciliation printout; the DEBITO rows use the same layout with their creditor caption.
''' </summary>
Public Class relatorio_financeiro_conciliacao_detalhamento_financeiro_receitas
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        Me.New("Devedor")
    End Sub

    Protected Sub New(ByVal legendaPessoa As String)
        MyBase.New("", New String() {"devedorpag", "liquido|n2"}, New String() {legendaPessoa, "Valor"}, New String() {"liquido"}, 236)
    End Sub

End Class
