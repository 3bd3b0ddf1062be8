' Fills the items subreport of a stock-transfer report, one header row at a time, and reports
' loading errors. Before each subreport prints, it reads the current row's transfer number and
' store plus the unit-type and exit-type parameters, then asks a lazily created loader for that
' transfer's items. Item-loading failures are gathered and shown once after the report prints,
' while other failures show a message immediately.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Public Class relatorio_transferencia_estoque_cabecalho

    ''' <summary>
    ''' Created on the first subreport print and reused for every later header row.
    ''' </summary>
    Private rptTransferencia As cls_relatorio_transferencia_estoque
    ''' <summary>
    ''' Gathers errors from all rows so the user sees one message.
    ''' </summary>
    Dim MensagemErro As String

    Private Sub subReportTransferenciaItens_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles subReportTransferenciaItens.BeforePrint

        Try

            Dim subReport As DevExpress.XtraReports.UI.XRSubreport = TryCast(sender, DevExpress.XtraReports.UI.XRSubreport)
            Dim report As DevExpress.XtraReports.UI.XtraReport = TryCast(subReport.Report, DevExpress.XtraReports.UI.XtraReport)

            ' Read from the header row being printed, so each transfer gets its own items.
            Dim idTransferencia As Double = CDbl(report.GetCurrentColumnValue("numero_transferencia").ToString)
            Dim valorTipoUnidade As Double = CDbl(report.Parameters("TipoUnidade").Value)
            Dim idLoja As Double = CDbl(report.GetCurrentColumnValue("idloja").ToString)
            Dim valorTipoSaida As Boolean = CBool(report.Parameters("TipoSaida").Value)

            If IsNothing(rptTransferencia) Then
                rptTransferencia = New cls_relatorio_transferencia_estoque
            End If

            Try
                ' Define o DataSource do subreport...
                subReportTransferenciaItens.ReportSource.DataSource = rptTransferencia.CarregaItensTransferenciaSaidaEntrada(idTransferencia, valorTipoSaida, CInt(valorTipoUnidade), idLoja)
            Catch ex As Exception
                MensagemErro += " " + ex.Message + vbCr
                ' Clearing keeps the subreport from showing the previous row's items.
                subReportTransferenciaItens.ReportSource.DataSource = Nothing
                Exit Sub
            End Try
        Catch ex As Exception
            subReportTransferenciaItens.ReportSource.DataSource = Nothing
            MsgBox("Erro no carregamento do subRelatório de itens da transferência." + vbCr + ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub relatorio_transferencia_estoque_cabecalho_AfterPrint(sender As Object, e As EventArgs) Handles MyBase.AfterPrint
        ' An unset string compares equal to "" in VB, so nothing shows when no error happened.
        If MensagemErro <> "" Then
            MsgBox(MensagemErro, vbCritical, "Gw")
            MensagemErro = ""
        End If
    End Sub
End Class
