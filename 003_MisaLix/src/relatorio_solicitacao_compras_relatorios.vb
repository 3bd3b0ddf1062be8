' Before the header subreport prints, reads the current master row's request number and store id
' and reloads the subreport's data source with the grouped purchase request query for them.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Public Class relatorio_solicitacao_compras_relatorios

    Private SolicitacaoCompra As New cls_solicitacao_compras

    Private Sub subReportCabelhoSolicitacaoCompra_BeforePrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles subReportCabelhoSolicitacaoCompra.BeforePrint
        Try
            Dim subReport As XRSubreport = TryCast(sender, XRSubreport)
            Dim masterReport As XtraReport = TryCast(subReport.Report, XtraReport)
            Dim numeroSolicitacao As Double = CDbl((masterReport.GetCurrentColumnValue("numero_solicitacao")).ToString)
            Dim idloja As String = (masterReport.GetCurrentColumnValue("idLoja")).ToString

            ' The shared instance takes its store id from mdllicenca, not from the row's idLoja.
            SolicitacaoCompra.idloja = CDbl(mdllicenca.Idloja)
            subReportCabelhoSolicitacaoCompra.ReportSource.DataSource = SolicitacaoCompra.ImprimirSolicitacaoComprasGrupo(numeroSolicitacao, CDbl(idloja))
        Catch ex As Exception
            ' Errors are only logged, so the subreport keeps its previous data source.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
