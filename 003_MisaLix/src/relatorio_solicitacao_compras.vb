' Loads the purchase-request items subreport for each parent row just before it prints, querying
' items by that row's request number and subgroup and copying the parent's reprint flag into the
' subreport.
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

Public Class relatorio_solicitacao_compras
    Dim SolicitacaoCompra As New cls_solicitacao_compras

    Private Sub subReportSolicitacaoCompraItens_BeforePrint(sender As System.Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportSolicitacaoCompraItens.BeforePrint
        Try

            Dim sub_report As XRSubreport = TryCast(sender, XRSubreport)
            Dim rp As XtraReport = TryCast(sub_report.Report, XtraReport)
            ' The column value is turned into text and then converted to Double, so non-numeric
            ' text raises an error and lands in the Catch.
            Dim NumeroSolicitacao As Double = rp.GetCurrentColumnValue("numero_solicitacao").ToString
            Dim Subgrupo As String = rp.GetCurrentColumnValue("subGrupo").ToString
            Dim Reimpressao As Boolean = rp.Parameters("Reimpressao").Value

            ' The store id is set on the shared instance before the items query runs.
            SolicitacaoCompra.idloja = Idloja
            TryCast(subReportSolicitacaoCompraItens.ReportSource, XtraReport).DataSource = SolicitacaoCompra.ImprimirSolicitacaoComprasItens(NumeroSolicitacao, Subgrupo)
            subReportSolicitacaoCompraItens.ReportSource.Parameters("Reimpressao").Value = Reimpressao

        Catch ex As Exception
            ' Errors are logged rather than rethrown, so printing carries on.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try


    End Sub

End Class
