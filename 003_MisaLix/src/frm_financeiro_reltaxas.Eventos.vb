Partial Public Class frm_financeiro_reltaxas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_financeiro_reltaxas_Load(sender As Object, e As EventArgs) Handles Me.Load
        CarregaRelatorios()
        CarregaEmpresas()
        CriaEstruturaGrid()
        NovoForm()
    End Sub

    Private Sub frm_financeiro_reltaxas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F5 Then GerarRelatorio()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    ' The fee of each kind of receipt in the report on the chart.
    Sub MontaGrafico()
        Try
            chcGrafico.Series.Clear()
            Dim tabela As DataTable = TryCast(grdControlContas.DataSource, DataTable)
            If IsNothing(tabela) Then Exit Sub
            Dim serie As New DevExpress.XtraCharts.Series("Taxa", DevExpress.XtraCharts.ViewType.Bar)
            For Each especie In tabela.AsEnumerable.GroupBy(Function(r) r("Espécie Recebimento").ToString)
                serie.Points.Add(New DevExpress.XtraCharts.SeriesPoint(especie.Key, especie.Sum(Function(r) CDbl(r("Taxa")))))
            Next
            chcGrafico.Series.Add(serie)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub ImprimirRelatorio(ByVal imprimirGrafico As Boolean)
        If grdViewContas.RowCount <= 0 Then Exit Sub
        Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        FormataImpressaoRelatorio(grdControlContas, linha("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue, True, "", grdViewEmpresas,
                                  IIf(imprimirGrafico, chcGrafico, Nothing), Nothing, False, 100, 40, 0, 0)
    End Sub

    ' Keeps the grid's layout as the operator's report under the title typed.
    Sub SalvaRelatorio()
        If Trim(txtTitulo.Text) = "" Then
            MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        Dim favorito As New cls_utilitarios With {.IdlojaCadastro = Idloja}
        favorito.FavoritoSalvaRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_TAXAS, txtTitulo.Text, grdViewContas, "")
        CarregaRelatorios()
        txtTitulo.Text = ""
        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
    End Sub

    Sub ExcluiRelatorioFavorito()
        Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
        If IsNothing(linha) OrElse linha("Status").ToString <> "Manual" Then Exit Sub
        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub
        Dim favorito As New cls_utilitarios With {.IdlojaCadastro = Idloja}
        favorito.FavoritoExcluiRelatorio(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_TAXAS, linha("Descrição").ToString)
        CarregaRelatorios()
    End Sub

    Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub btnGerarRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarRelatorio.ItemClick
        GerarRelatorio()
    End Sub

    Private Sub btnImprimirComGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub

    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewContas.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewContas.CollapseAllGroups()
    End Sub

    Private Sub btnMaisCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMaisCampos.ItemClick
        grdViewContas.ColumnsCustomization()
        grdViewContas.OptionsView.ShowGroupPanel = True
    End Sub

    Private Sub btnOcultarGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        chcGrafico.Visible = Not chcGrafico.Visible
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnSavaRelatorio_Click(sender As Object, e As EventArgs) Handles btnSavaRelatorio.Click
        SalvaRelatorio()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then SalvaRelatorio()
    End Sub

    Private Sub grdControlRelatorios_Click(sender As Object, e As EventArgs) Handles grdControlRelatorios.Click
        Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
        If Not IsNothing(linha) Then txtTitulo.Text = IIf(linha("Status").ToString = "Manual", linha("Descrição").ToString, "")
    End Sub

    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub

    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then GerarRelatorio()
        If e.KeyCode = Keys.Delete Then ExcluiRelatorioFavorito()
    End Sub

    Private Sub grdViewRelatorios_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        If e.RowHandle >= 0 AndAlso grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
            e.Appearance.BackColor = Color.DarkGreen
            e.Appearance.ForeColor = Color.White
        End If
    End Sub
End Class
