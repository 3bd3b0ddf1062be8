''' <summary>
''' The bank accounts a printed quotation offers for payment (gw_orcamento_banco).
''' </summary>
Public Class rpt_orcamento_bancos
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("Dados bancários", New String() {"nome_banco", "agencia", "agencia_dig", "conta", "conta_dig"}, New String() {"Banco", "Agência", "Dígito", "Conta", "Dígito"}, Nothing, 650)
    End Sub

End Class
