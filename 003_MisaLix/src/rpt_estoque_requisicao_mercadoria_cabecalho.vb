' Fills the requisition-items subreport and adjusts the detail band for each requisition row in a
' DevExpress report header. Before the subreport prints, it is bound to items loaded from the
' current row's requisition number and the report's Lojas and Unidade parameters. The detail band
' hides the consumption/loss sector fields when the row has no sector.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Public Class rpt_estoque_requisicao_mercadoria_cabecalho

    Dim requisicaoMercadoria As cls_requisicao_estoque
    Dim relatorioRequisicaoMercadoria As cls_relatorio_requisicao_mercadoria

    Private Sub subRelatorioEstoqueRequisicaoItens_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles subRelatorioEstoqueRequisicaoItens.BeforePrint
        Try
            Dim subRelatorio As XRSubreport
            Dim Report As XtraReport

            subRelatorio = TryCast(sender, XRSubreport)
            ' The subreport control's Report is the report that hosts it, so column values come
            ' from that report's current row.
            Report = TryCast(subRelatorio.Report, XtraReport)

            ' The value is converted with CDbl further down, so a non-numeric number makes that
            ' call throw and lands in the Catch.
            Dim requisicaoId As String = Report.GetCurrentColumnValue("numero_requisicao").ToString
            Dim Lojas As String
            Dim Unidade As String

            Lojas = CStr(Report.Parameters.Item("Lojas").Value)
            Unidade = CStr(Report.Parameters.Item("Unidade").Value)

            ' Visibility is set back to True on every row, so a row that cancelled earlier does
            ' not leave the subreport hidden for later rows.
            subRelatorioEstoqueRequisicaoItens.Visible = True

            requisicaoMercadoria = New cls_requisicao_estoque
            relatorioRequisicaoMercadoria = New cls_relatorio_requisicao_mercadoria

            requisicaoMercadoria.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            subRelatorioEstoqueRequisicaoItens.ReportSource.DataSource = relatorioRequisicaoMercadoria.CarregaSubRelatorioRequisicao(CDbl(requisicaoId), Unidade, Lojas)

            ' Both fields are cleared after each row, so nothing carries over between rows.
            requisicaoMercadoria = Nothing
            relatorioRequisicaoMercadoria = Nothing

        Catch ex As Exception
            ' Any failure here is reported in a message box and the subreport is not printed for this row.
            e.Cancel = True
            MsgBox("Houve um erro no momento de carrega o subrelatório de entrada. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Detail.BeforePrint
        Try
            Dim Report As XtraReport = TryCast(Me.Report, XtraReport)
            Dim setorConsumoPerdaId As String

            setorConsumoPerdaId = Report.GetCurrentColumnValue("setor_consumo").ToString

            ' A DBNull column value turns into an empty string through ToString, so rows with no
            ' sector hide the label and the text box.
            If setorConsumoPerdaId = "" Then
                lblSetorConsumoPerda.Visible = False
                txtSetorConsumoPerda.Visible = False
            Else
                lblSetorConsumoPerda.Visible = True
                txtSetorConsumoPerda.Visible = True
            End If
        Catch ex As Exception
            ' Unlike the subreport handler, this one does not cancel printing, so the band still
            ' prints and the fields keep their previous visibility.
            MsgBox("Houve um problema no momento de carregar os detalhes do relatório. Operação cancelada", MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
