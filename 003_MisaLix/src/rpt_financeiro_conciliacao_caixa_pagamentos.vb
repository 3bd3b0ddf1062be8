Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The debts paid from the cash session being reconciled.
''' </summary>
Public Class rpt_financeiro_conciliacao_caixa_pagamentos
    Inherits relatorio_estoque_listagem


    Public Sub New()
        MyBase.New("Pagamentos",
                   New String() {"Credor", "Valor"},
                   New String() {"Credor", "Valor"})
    End Sub

End Class
