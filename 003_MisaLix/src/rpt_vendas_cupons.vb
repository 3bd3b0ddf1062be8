' Copies three key values from the master report's current row into the parameters of two
' subreports, just before each subreport prints, so every instance works with that row's keys.
' Both handlers follow one path: find the master through the subreport, read the NumeroPedido,
' NumeroCupom and NumeroFechamento columns, convert them to Double, then assign them to the
' parameters. Errors are only written to debug output, and printing continues.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI

Public Class rpt_vendas_cupons

    Private Sub subProdutos_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subProdutos.BeforePrint
        Try

            Dim objectSubReport As XRSubreport = TryCast(sender, XRSubreport)
            Dim masterReport As XtraReport = TryCast(objectSubReport.Report, XtraReport)

            ' Each value passes through ToString and an implicit conversion from string to Double.
            ' A missing column value or non-numeric text throws here, before any parameter is
            ' assigned.
            Dim numeroPedido__ As Double = masterReport.GetCurrentColumnValue("NumeroPedido").ToString
            Dim numeroCupom__ As Double = masterReport.GetCurrentColumnValue("NumeroCupom").ToString
            Dim numeroFechamento__ As Double = masterReport.GetCurrentColumnValue("NumeroFechamento").ToString

            objectSubReport.ReportSource.Parameters("numeroPedidoParametro").Value = numeroPedido__
            objectSubReport.ReportSource.Parameters("NumeroCupomParametro").Value = numeroCupom__
            objectSubReport.ReportSource.Parameters("numeroFechamentoParametro").Value = numeroFechamento__


        Catch sqlEx As Exception
            ' After a failure, the subreport prints with whatever parameter values it already
            ' held.
            Debug.Print(sqlEx.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the same steps as subProdutos_BeforePrint, applied to the report source of
    ''' subRecebimento.
    ''' </summary>
    Private Sub subRecebimento_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subRecebimento.BeforePrint
        Try

            Dim objectSubReport As XRSubreport = TryCast(sender, XRSubreport)
            Dim masterReport As XtraReport = TryCast(objectSubReport.Report, XtraReport)

            Dim numeroPedido__ As Double = masterReport.GetCurrentColumnValue("NumeroPedido").ToString
            Dim numeroCupom__ As Double = masterReport.GetCurrentColumnValue("NumeroCupom").ToString
            Dim numeroFechamento__ As Double = masterReport.GetCurrentColumnValue("NumeroFechamento").ToString

            objectSubReport.ReportSource.Parameters("numeroPedidoParametro").Value = numeroPedido__
            objectSubReport.ReportSource.Parameters("numeroCupomParametro").Value = numeroCupom__
            objectSubReport.ReportSource.Parameters("numeroFechamentoParametro").Value = numeroFechamento__


        Catch sqlEx As Exception
            Debug.Print(sqlEx.Message)
        End Try
    End Sub


End Class
