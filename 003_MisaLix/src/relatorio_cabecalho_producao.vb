''' <summary>
''' Before the product subreport prints, reads numero_producao and idloja from the host report's
''' current row, passes them to a lazily created cls_relatorio_producao and binds the items it loads
''' as the subreport's data source. Errors show a message box, and a failure while loading also
''' cancels that subreport's printing.
''' </summary>
Public Class relatorio_cabecalho_producao
    ''' <summary>
    ''' Created on the first print and then reused for every row, so only idloja and numero_producao
    ''' change between prints.
    ''' </summary>
    Dim rptProducao As cls_relatorio_producao

    Private Sub subReportProdutosProducao_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportProdutosProducao.BeforePrint
        Try
            Dim SubReportaux As DevExpress.XtraReports.UI.XRSubreport = TryCast(sender, DevExpress.XtraReports.UI.XRSubreport)

            Dim rpt As DevExpress.XtraReports.UI.XtraReport = TryCast(SubReportaux.Report, DevExpress.XtraReports.UI.XtraReport)

            Dim numero_producao As String = rpt.GetCurrentColumnValue("numero_producao").ToString
            Dim idloja As String = rpt.GetCurrentColumnValue("idloja").ToString

            If IsNothing(rptProducao) Then
                rptProducao = New cls_relatorio_producao
            End If

            Try
                rptProducao.idloja = idloja
                rptProducao.numero_producao = numero_producao
                CType(subReportProdutosProducao.ReportSource, DevExpress.XtraReports.UI.XtraReport).DataSource = rptProducao.CarregaItensProducaoRelatorio
            Catch ex As Exception
                ' Cancelling skips this subreport for the current row.
                e.Cancel = True
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Return
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            Return
        End Try
    End Sub

End Class
