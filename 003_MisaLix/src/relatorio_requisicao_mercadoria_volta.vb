' Fills a DevExpress stock requisition report. For each requisition row, the outbound sub-report's
' BeforePrint reads the row's requisition number and the parent's Lojas and Unidade parameters,
' then loads the matching lines as that sub-report's data. The detail band hides the consumption
' sector pair when that column is empty.
Imports DevExpress.XtraReports.UI

Public Class relatorio_requisicao_mercadoria_volta

    Private requisicaoMercadoria As cls_requisicao_estoque

    Private Sub subRequisicaoMercadoriaSaidaVolta_BeforePrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles subRequisicaoMercadoriaSaidaVolta.BeforePrint

        Try

            Dim xrSub As XRSubreport = TryCast(sender, XRSubreport)
            ' The report hosting the sub-report control supplies the current row and both
            ' parameters.
            Dim xrRep As XtraReport = TryCast(xrSub.Report, XtraReport)
            Dim numero_requisicao As String = xrRep.GetCurrentColumnValue("numero_requisicao").ToString()
            Dim lojasSelecionadas As String = xrRep.Parameters("Lojas").Value
            Dim unidadeSelecionada As String = xrRep.Parameters("Unidade").Value

            requisicaoMercadoria = New cls_requisicao_estoque

            requisicaoMercadoria.DadosGerais.IdLojaCadastro = Idloja

            ' CDbl throws on a non-numeric number, which lands in the Catch.
            subRequisicaoMercadoriaSaidaVolta.ReportSource.DataSource = requisicaoMercadoria.CarregaSubRelatorioRequisicaoVolta(CDbl(numero_requisicao), "SAIDA", unidadeSelecionada, lojasSelecionadas)

            requisicaoMercadoria = Nothing

        Catch ex As Exception

            MsgBox("Houve um erro no momento de carrega o subrelatório de saída. " &
                   "Operação cancelada.", MsgBoxStyle.Critical, "Gw")
            ' Cancelling stops this sub-report from printing for the current row.
            e.Cancel = True

        End Try

    End Sub

    Private Sub Detail_BeforePrint(sender As Object, e As Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint

        Try

            Dim xr As XtraReport = TryCast(Me.Report, XtraReport)
            Dim setorConsumoPerda As String
            setorConsumoPerda = xr.GetCurrentColumnValue("setor_consumo").ToString()

            ' A DBNull column also gives an empty string, so the label and value are hidden
            ' together.
            If setorConsumoPerda = "" Then
                lblSetorConsumoPerda.Visible = False
                txtSetorConsumoPerda.Visible = False

            Else
                lblSetorConsumoPerda.Visible = True
                txtSetorConsumoPerda.Visible = True
            End If

        Catch ex As Exception

            ' Unlike the sub-report handler, this does not cancel, so the band still prints.
            MsgBox("Houve um problema no momento de carregar os detalhes do relatório. Operação cancelada", MsgBoxStyle.Critical, "Gw")

        End Try

    End Sub

End Class
