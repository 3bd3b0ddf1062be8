''' <summary>
''' The cash flow to come: the store's open accounts due in the period (cls_financeiro_contas.CarregaFluxoCaixaPrevisto),
''' by day with the balance carried on from the bank accounts' balance, or account by account.
''' </summary>
Public Class frm_financeiro_fluxo_caixa
    Dim financeiro As New cls_financeiro_contas

    Public Sub NovoForm()
        dtpInicial.EditValue = Date.Today
        dtpFinal.EditValue = Date.Today.AddMonths(1)
        financeiro.DadosGerais.IdLojaCadastro = Idloja
        lblSaldoInicial.Text = FormataMoedaBrasil2CasasDecimais(financeiro.ObterSaldoBancos())
        grdControlFluxo.DataSource = Nothing
    End Sub

    Public Sub CarregaFluxo()
        Try
            If Not IsDate(dtpInicial.EditValue) Or Not IsDate(dtpFinal.EditValue) OrElse CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            financeiro.DadosGerais.IdLojaCadastro = Idloja
            Dim saldo As Double = financeiro.ObterSaldoBancos()
            lblSaldoInicial.Text = FormataMoedaBrasil2CasasDecimais(saldo)
            grdControlFluxo.DataSource = Nothing
            grdViewFluxo.Columns.Clear()
            grdControlFluxo.DataSource = financeiro.CarregaFluxoCaixaPrevisto(CDate(dtpInicial.EditValue).Date, CDate(dtpFinal.EditValue).Date, saldo, CType(optOpcao.SelectedIndex, OpcaoFluxoCaixa))
            For Each coluna As String In {"Receber", "Pagar", "Saldo do Dia", "Saldo Acumulado"}
                If grdViewFluxo.Columns(coluna) Is Nothing Then Continue For
                With grdViewFluxo.Columns(coluna)
                    .DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    .DisplayFormat.FormatString = "{0:n2}"
                    If coluna = "Receber" Or coluna = "Pagar" Then .SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:n2}")
                End With
            Next
            grdViewFluxo.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub Imprimir()
        If grdViewFluxo.RowCount > 0 Then FormataImpressaoRelatorio(grdControlFluxo, "Fluxo de Caixa", dtpInicial.Text & " a " & dtpFinal.Text, True)
    End Sub

    Private Sub frm_financeiro_fluxo_caixa_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub frm_financeiro_fluxo_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then CarregaFluxo()
        If e.KeyCode = Keys.F7 Then Imprimir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaFluxo()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub
End Class
