' Builds the chart and printout for a sales-by-product report form and wires its keys, buttons and
' grids to the form's routines. MontaGrafico reads the command string of the focused saved report
' to pick a product-grid column as the chart category. It then sums the grid's Total for each
' distinct value of that column, sorts the sums ascending and adds one bar per non-empty category
' to chcGrafico. Printing, clearing, group-summary sorting and chart hiding all act on the same
' grdViewProdutos, grdViewRelatorios and chcGrafico controls. The chart and print routines return
' without doing anything when no row is focused in grdViewRelatorios.
Imports ACBrNFeMonitor
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Utils

Partial Public Class frm_relatorio_vendas_produto
    Inherits DevExpress.XtraEditors.XtraForm

    Sub MontaGrafico()
        Try
            Dim tabelaGrafico As New DataTable
            Dim tabelaProdutos As New DataTable
            Dim valorNovo As Boolean = False
            Dim campoX As String = ""

            Dim relaSelecionado As DataRow = grdViewRelatorios.GetFocusedDataRow()
            If IsNothing(relaSelecionado) Then Exit Sub

            ' The command is the comma-prefixed column list of the focused report, and it selects
            ' the grid column name used as the category; for example ",ano,mes" charts by "Mês".
            ' An empty command maps to "Descrição", and any unlisted command falls back to
            ' "SubGrupo".
            Select Case relaSelecionado("Comando").ToString
                Case ",delivery_tabela", ",delivery_tabela,codigo_cliente"
                    campoX = "Tabela de Preço"
                Case ",grupo,subgrupo"
                    campoX = "SubGrupo"
                Case ",modulo"
                    campoX = "Módulo"
                Case ",periodo"
                    campoX = "Período"
                Case ",nome_atendente"
                    campoX = "Vendedor"
                Case ",codigo_cliente"
                    campoX = "Nome Cliente"
                Case ",ano,mes"
                    campoX = "Mês"
                Case ",dia"
                    campoX = "Dia"
                Case ",hora"
                    campoX = "Hora"
                Case ",numero_pedido"
                    campoX = "Nº Pedido"
                Case ",numero_caixa"
                    campoX = "Nº Caixa"
                Case ",numero_abertura"
                    campoX = "Nº Fechamento"
                Case ",setor_venda"
                    campoX = "Setor Empresa"
                Case ",plano1,plano2,plano3,plano4"
                    campoX = "Plano2"
                Case "" 'DESCRIÇÃO 
                    campoX = "Descrição"
                Case Else
                    campoX = "SubGrupo"
            End Select

            ' The category column takes the same name as the grid column, so one name, campoX,
            ' reads from both the grid and this table.
            tabelaGrafico.Columns.Add(campoX, GetType(String))
            tabelaGrafico.Columns.Add("Total", GetType(Double))

            tabelaProdutos = grdControlProdutos.DataSource

            ' Groups by hand over row handles 0 to RowCount-1: each row is matched by category
            ' text against the rows already collected. The first match gets the row's Total added;
            ' with no match a new row is appended. Example: grid rows (A,10), (B,5), (A,2.5) give
            ' A=12.5 and B=5. The scan is linear, so cost grows with rows times distinct
            ' categories.
            For x As Integer = 0 To grdViewProdutos.RowCount - 1

                valorNovo = False
                For y As Integer = 0 To tabelaGrafico.Rows.Count - 1
                    ' When comparing or converting one collected row throws, that row is skipped
                    ' and the scan goes on to the next.
                    Try
                        If tabelaGrafico.Rows(y)(campoX).ToString = grdViewProdutos.GetRowCellValue(x, campoX).ToString Then
                            tabelaGrafico.Rows(y)("Total") = CDbl(tabelaGrafico.Rows(y)("Total")) + CDbl(grdViewProdutos.GetRowCellValue(x, "Total").ToString)
                            valorNovo = True
                            Exit For
                        End If
                    Catch ex As Exception

                    End Try
                Next
                If valorNovo = False Then
                    ' Total is passed as text and is converted when it is stored in the Double
                    ' column.
                    tabelaGrafico.Rows.Add(grdViewProdutos.GetRowCellValue(x, campoX).ToString, grdViewProdutos.GetRowCellValue(x, "Total").ToString)
                End If
            Next

            ' Sorting a DataView and copying it with ToTable gives a new table in ascending Total
            ' order, so bars are added smallest first.
            Dim Dv As DataView = New DataView(tabelaGrafico)
            Dv.Sort = " Total ASC"
            Dim Dt As DataTable = Dv.ToTable()

            Dim series As New DevExpress.XtraCharts.Series(campoX, DevExpress.XtraCharts.ViewType.Bar)
            series.LabelsVisibility = DefaultBoolean.True
            Dim series2 As New DevExpress.XtraCharts.Series("Saída", DevExpress.XtraCharts.ViewType.Pie)
            Dim series3 As New DevExpress.XtraCharts.Series("Saldo", DevExpress.XtraCharts.ViewType.Pie)

            ' Clearing first stops a rerun from stacking new bars onto the previous chart's
            ' series.
            chcGrafico.Series.Clear()

            ' Each category becomes its own single-point bar series, all named campoX, and
            ' categories with empty text are left out. A fresh series is made on each pass so no
            ' point is shared between bars.
            For i = 0 To Dt.Rows.Count - 1
                series = New DevExpress.XtraCharts.Series(campoX, DevExpress.XtraCharts.ViewType.Bar)
                If Not Dt.Rows(i)(campoX).ToString = "" Then
                    series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(Dt.Rows(i)(campoX).ToString, Dt.Rows(i)("Total").ToString))
                    series.LabelsVisibility = DefaultBoolean.True
                    chcGrafico.Series.Add(series)
                End If
                series = Nothing
            Next

            ' Every series carries the same name, so a legend would only repeat that name once per
            ' bar.
            chcGrafico.Legend.Visible = False
            tabelaGrafico = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Sub ImprimirRelatorio(imprimirGrafico As Boolean)
        Try
            If Me.grdViewProdutos.RowCount <= 0 Then Exit Sub

            ' These print options are reapplied on every call. Groups print in their current
            ' expanded state rather than all expanded, details and print styles are on, and group
            ' footers print on white.
            grdViewProdutos.OptionsPrint.ExpandAllGroups = False
            grdViewProdutos.OptionsPrint.PrintDetails = True
            grdViewProdutos.OptionsPrint.UsePrintStyles = True
            grdViewProdutos.AppearancePrint.GroupFooter.BackColor = Color.White

            Dim selecionado As DataRow = grdViewRelatorios.GetFocusedDataRow()
            If IsNothing(selecionado) Then Exit Sub

            ' The second subtitle line names the aggregation mode: index 0 of optAgrupamento reads
            ' as calculating by the average, and any other index as not.
            Dim agrupamento As String = IIf(optAgrupamento.SelectedIndex = 0, "Cálculo pela Média", "Sem cálculo da Média")

            ' The two calls differ only in the chart argument, Nothing or chcGrafico. The title
            ' comes from the focused report's Descrição, and the subtitle comes from the date
            ' range plus the aggregation text.
            If imprimirGrafico = False Then
                FormataImpressaoRelatorio(grdControlProdutos, selecionado("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue & vbCrLf & agrupamento, False, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(grdControlProdutos, selecionado("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue & vbCrLf & agrupamento, False, "", grdViewEmpresas, chcGrafico, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            ' Print failures are recorded through GravaErroGeral with the Err number, the
            ' description and the exception.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Drops the product grid's data and every chart series together, so grid and chart stay in
    ''' step until the report is generated again.
    ''' </summary>
    Sub ZeraRelatorio()
        Try
            grdControlProdutos.DataSource = Nothing
            chcGrafico.Series.Clear()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds a currency-formatted Sum of Total group summary. When the view is grouped and Total is
    ''' not a group column, groups are sorted ascending by that sum. SortInfo lists grouped columns
    ''' first, so index 0 is the outermost group column. Each call adds one more summary item.
    ''' </summary>
    Sub Ordenacao()
        Try
            Dim Column As GridColumn = grdViewProdutos.Columns("Total")
            Dim gSummaryItem As GridSummaryItem = grdViewProdutos.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", Column, "{0:c2}")
            If Column.GroupIndex < 0 And grdViewProdutos.GroupCount > 0 Then
                Dim GroupByColumn As GridColumn = grdViewProdutos.SortInfo(0).Column
                grdViewProdutos.GroupSummarySortInfo.Add(gSummaryItem, DevExpress.Data.ColumnSortOrder.Ascending, GroupByColumn)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Flips the chart's layout item between Always and Never; any other visibility state becomes
    ''' Always.
    ''' </summary>
    Sub OcultarGrafico()
        Try
            If LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs grid setup, the report list load, the selected-report setup, the company load and
    ''' NovoForm, in that order, when the form loads.
    ''' </summary>
    Private Sub frm_relatorio_vendas_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CarregaRelatorios()
        CriaEstruturaRelatorioSelecionado()
        CarregaEmpresas()
        NovoForm()
    End Sub
    ''' <summary>
    ''' Keys are ignored while the form is disabled; F5 generates the report and Escape closes the
    ''' form.
    ''' </summary>
    Private Sub frm_relatorio_vendas_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub
    Private Sub btnGerarRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarRelatorio.ItemClick
        GerarRelatorio()
    End Sub
    Private Sub btnSalvaRelatorio_Click(sender As Object, e As EventArgs) Handles btnSalvaRelatorio.Click
        SalvaRelatorio()
    End Sub
    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub
    ''' <summary>
    ''' A single click loads the clicked saved report, and a double click generates it.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As Object, e As EventArgs) Handles grdControlRelatorios.Click
        CarregaRelatorioSelecionado()
    End Sub
    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub
    ''' <summary>
    ''' Enter generates the focused report, and Delete removes it from the favorites.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then GerarRelatorio()
        If e.KeyCode = Keys.Delete Then ExcluiRelatorioFavorito()
    End Sub
    ''' <summary>
    ''' Rows whose Status is "Manual" are drawn dark green with white text. Negative row handles,
    ''' which DevExpress uses for group and other special rows, are skipped.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try
            If Me.grdViewRelatorios.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub

            If Me.grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White

            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnImprimirComGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub
    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewProdutos.ExpandAllGroups()
    End Sub
    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewProdutos.CollapseAllGroups()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
    Private Sub btnCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        ' Opens the column chooser and shows the group panel, so columns can be dragged into
        ' grouping.
        grdViewProdutos.ColumnsCustomization() ''abre a cachola
        grdViewProdutos.OptionsView.ShowGroupPanel = True
    End Sub
    ''' <summary>
    ''' Changing the aggregation mode makes the shown totals out of date, so the grid and chart are
    ''' cleared.
    ''' </summary>
    Private Sub optAgrupamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optAgrupamento.SelectedIndexChanged
        ZeraRelatorio()
    End Sub
    ''' <summary>
    ''' Each point label becomes "R$ " plus the raw label value formatted as two-decimal Brazilian
    ''' currency. If formatting throws, the label keeps its default text.
    ''' </summary>
    Private Sub chcGrafico_CustomDrawSeriesPoint(sender As Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles chcGrafico.CustomDrawSeriesPoint
        Try
            e.LabelText = "R$ " & FormataMoedaBrasil2CasasDecimais(e.LabelText)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnOcultarGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        OcultarGrafico()
    End Sub

End Class
