''' <summary>
''' Summary of the store's sales movement (gw_recebimento_mov) for a period: per day and module, what
''' came in by each kind of payment, discounts, service and the totals.
''' </summary>
Public Class frm_resumo_movimento

    Private Sub Gerar()
        Try
            If Not IsDate(dtpInicial.EditValue) Or Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Necessário informar o período, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            grdControlResumo.DataSource = ConsultaMysqlParametros("select data_base as `Data`,modulo as `Módulo`,count(*) as `Atendimentos`,sum(dinheiro) as `Dinheiro`,sum(cartao) as `Cartão`," &
                                                                  "sum(cheque) as `Cheque`,sum(ticket) as `Ticket`,sum(pendura) as `Pendura`,sum(cortesia) as `Cortesia`,sum(desconto) as `Desconto`," &
                                                                  "sum(servico) as `Serviço`,sum(total_produto) as `Total Produtos`,sum(total_recebimento) as `Total Recebido` from gw_recebimento_mov " &
                                                                  "where excluido=0 and idloja=@p0 and data_base>=@p1 and data_base<=@p2 group by data_base,modulo order by data_base,modulo",
                                                                  Idloja, CDate(dtpInicial.EditValue).Date, CDate(dtpFinal.EditValue).Date)
            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In grdViewResumo.Columns
                If coluna.FieldName <> "Data" And coluna.FieldName <> "Módulo" And coluna.FieldName <> "Atendimentos" Then
                    coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    coluna.DisplayFormat.FormatString = "{0:c2}"
                    coluna.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")
                End If
            Next
            grdViewResumo.OptionsView.ShowFooter = True
            grdViewResumo.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Imprimir()
        If grdViewResumo.RowCount > 0 Then FormataImpressaoRelatorio(grdControlResumo, "Resumo de Movimento", dtpInicial.Text & " a " & dtpFinal.Text, True)
    End Sub

    Private Sub frm_resumo_movimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
        dtpFinal.EditValue = Date.Now.Date
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        Gerar()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub frm_resumo_movimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Gerar()
        If e.KeyCode = Keys.F6 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
