Imports DevExpress.XtraReports.UI

''' <summary>
''' A quotation's revenue or expense accounts (gw_financeiro_contas) in its summary, by chart-of-accounts
''' plan with the plan's sum; the summary hides the rows to leave the plans' sums only.
''' </summary>
Public Class rpt_orcamento_contas_receitas
    Inherits relatorio_financeiro_listagem

    Public Sub New()
        MyBase.New("", New String() {"id", "nome_fantasia", "data_vencimento|d", "plano1", "plano2", "liquido|n2"},
                   New String() {"Nº", "Credor/Devedor", "Vencimento", "Plano", "Subplano", "Valor"}, New String() {"liquido"}, 650)
        Dim rodape As GroupFooterBand = Nothing
        Agrupa("plano2", "Plano", New String() {"liquido"}, rodape)
    End Sub

End Class
