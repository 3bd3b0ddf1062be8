' Handles the chart, printing and user events of a purchases report form. MontaGrafico reads the
' "Comando" of the focused row in grdViewRelatorios to pick a grouping column and a value column.
' It sums that value per group over the rows of grdViewCompras, sorts the groups ascending and
' adds one bar per group to chcGrafico. ImprimirRelatorio sets print fonts on the same grid and
' hands it, with or without the chart, to FormataImpressaoRelatorio. Both methods need a focused
' report row and stop without one. Keys and buttons route to GerarRelatorio, SalvaRelatorio,
' printing and closing.
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Charts.Model
Imports DevExpress.Data
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts
Imports System.Math
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_relatorio_compras
    Inherits DevExpress.XtraEditors.XtraForm

    '********************************************************************************************************************************************
    '
    '                                                          MÉTODOS E FUNÇÕES

    Public Sub MontaGrafico()
        Try
            Dim dtRel As DataTable
            Dim dtGrafico As New DataTable
            Dim tabelaGrafico As New DataTable
            Dim localizou As Boolean = False
            Dim eCampoGrupo As String = ""
            ' The value column defaults to "Total"; only "Compras por Fornecedor e Situação de
            ' Pagamento" switches it to "Líquido".
            Dim eCampoSerie As String = "Total"

            Dim relAtual As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(relAtual) Then
                Exit Sub
            End If
            ' Maps the report command to the column whose values become the bar labels. For
            ' example, "Compras por Fornecedor e Data de Compra" groups by "Data Compra" and sums
            ' "Total". Any command not listed falls back to "Descrição".
            Select Case relAtual("Comando").ToString
                Case "Compras por Fornecedor"
                    eCampoGrupo = "Fantasia"
                Case "Compras por Fornecedor Listagem"
                    eCampoGrupo = "Fantasia"
                Case "Compras por Fornecedor e Centro de Custo"
                    eCampoGrupo = "Plano1"
                Case "Compras por Fornecedor e Data de Compra"
                    eCampoGrupo = "Data Compra"
                Case "Compras por Fornecedor e Situação de Pagamento"
                    eCampoSerie = "Líquido"
                    eCampoGrupo = "Fantasia"
                Case "Compras por Produto"
                    eCampoGrupo = "Descrição"
                Case "Compras por Produto Listagem"
                    eCampoGrupo = "Descrição"
                Case "Compras por Produto e Centro de Custo"
                    eCampoGrupo = "Plano1"
                Case "Compras por Produto e Data de Compra"
                    eCampoGrupo = "Data Compra"
                Case "Compras por Produto e Grupo e SubGrupo"
                    eCampoGrupo = "Grupo"
                Case Else
                    eCampoGrupo = "Descrição"
            End Select
            ' The group key is stored as text so matching is a plain string comparison. The value
            ' column is Double so the later sort is numeric rather than alphabetical.
            tabelaGrafico.Columns.Add(eCampoGrupo, GetType(String))
            tabelaGrafico.Columns.Add(eCampoSerie, GetType(Double))

            dtGrafico = grdControlCompras.DataSource

            ' Reads through the view rather than the underlying table, so only rows the view
            ' currently exposes are counted. Each grid row is checked against every group gathered
            ' so far.
            For i = 0 To grdViewCompras.DataRowCount - 1
                localizou = False
                For j = 0 To tabelaGrafico.Rows.Count - 1
                    ' If reading or converting fails for one group, the error is swallowed and the
                    ' scan moves on. When no group matches, the row is added as a new group below.
                    Try
                        If tabelaGrafico.Rows(j)(eCampoGrupo).ToString() = grdViewCompras.GetRowCellValue(i, eCampoGrupo).ToString Then
                            ' Worked example: rows ("ACME", 100.5) and ("ACME", 20). The first row
                            ' adds a group with 100.5. The second finds that group and sets it to
                            ' 120.5.
                            tabelaGrafico.Rows(j)(eCampoSerie) = CDbl(tabelaGrafico.Rows(j)(eCampoSerie)) + CDbl(grdViewCompras.GetRowCellValue(i, eCampoSerie).ToString)
                            localizou = True
                            Exit For
                        End If
                    Catch ex As Exception
                    End Try
                Next
                If Not localizou Then
                    ' This line sits outside the inner Try. If the grid lacks the grouping or
                    ' value column, the cell value is Nothing and ToString throws, so the outer
                    ' Catch empties the chart.
                    tabelaGrafico.Rows.Add(grdViewCompras.GetRowCellValue(i, eCampoGrupo).ToString, grdViewCompras.GetRowCellValue(i, eCampoSerie).ToString)
                End If
            Next

            Dim tabela_ordenada As New DataView(tabelaGrafico)
            ' Ascending order puts the smallest totals first, and the bars are added to the chart
            ' in that order.
            tabela_ordenada.Sort = " " + eCampoSerie + " ASC"
            dtRel = tabela_ordenada.ToTable

            Dim serie1 As New Series(eCampoGrupo, ViewType.Bar)
            serie1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Dim serieSai As New Series("Saída", ViewType.Bubble)
            Dim serieSaldo As New Series("Saldo", ViewType.Bubble)
            chcGrafico.Series.Clear()

            ' Each group gets its own Series holding a single point. Groups whose label is empty
            ' are left out of the chart.
            For i = 0 To dtRel.Rows.Count - 1
                serie1 = New Series(eCampoGrupo, ViewType.Bar)
                If dtRel.Rows(i)(eCampoGrupo).ToString <> "" Then
                    serie1.Points.Add(New SeriesPoint(dtRel.Rows(i)(eCampoGrupo).ToString, {CDbl(dtRel.Rows(i)(eCampoSerie).ToString)}))
                    serie1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                    chcGrafico.Series.Add(serie1)
                End If
                serie1 = Nothing
            Next
            ' Every series carries the same name (the grouping column), so a legend would only
            ' repeat it.
            chcGrafico.Legend.Visible = False
            tabelaGrafico = Nothing
        Catch ex As Exception
            ' Any failure leaves the chart empty rather than partly drawn.
            chcGrafico.Series.Clear()
        End Try
    End Sub

    Public Sub ImprimirRelatorio(imprimirGrafico As Boolean)
        Try
            ' The row count is checked first. With an empty grid, neither the print settings nor
            ' the report description are touched.
            If grdViewCompras.RowCount <= 0 Then
                Exit Sub
            End If

            ' Print text uses the on-screen row font family at 8 points. It is shared by rows,
            ' group footers and the footer panel.
            Dim font1 As New Font(grdViewCompras.Appearance.Row.Font.Name, 8, FontStyle.Regular)
            ' With ExpandAllGroups off, groups print as currently expanded or collapsed on screen.
            grdViewCompras.OptionsPrint.ExpandAllGroups = False
            grdViewCompras.OptionsPrint.PrintDetails = True

            grdViewCompras.OptionsPrint.UsePrintStyles = True
            grdViewCompras.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewCompras.AppearancePrint.GroupFooter.Font = font1
            grdViewCompras.AppearancePrint.FooterPanel.Font = font1
            grdViewCompras.AppearancePrint.Row.Font = font1
            grdViewCompras.AppearancePrint.FooterPanel.BackColor = Color.White

            Dim relAtual As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(relAtual) Then
                Exit Sub
            End If
            Dim mApresentaRel As String = ""
            ' The two calls differ only in the seventh argument: chcGrafico when the chart is
            ' wanted, Nothing otherwise. The subtitle is the period taken from dtpinicial and
            ' dtpfinal.
            If Not imprimirGrafico Then
                FormataImpressaoRelatorio(grdControlCompras, relAtual("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue & vbNewLine & mApresentaRel, True, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(grdControlCompras, relAtual("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue & vbNewLine & mApresentaRel, True, "", grdViewEmpresas, chcGrafico, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub ZeraRelatorio()
        Try
            grdControlCompras.DataSource = Nothing
            chcGrafico.Series.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Ordenacao()
        Try
            Dim column As GridColumn = grdViewCompras.Columns("Total")
            ' Adds a currency-formatted sum of "Total" to the group rows. Each call adds another
            ' summary item. A missing "Total" column throws and is silently ignored.
            Dim itemNova As GridSummaryItem = grdViewCompras.GroupSummary.Add(SummaryItemType.Sum, "Total", column, "{0:c2}")

            ' Group sorting by the sum applies only when the grid is grouped and "Total" is not
            ' itself a grouping column.
            If column.GroupIndex < 0 And grdViewCompras.GroupCount > 0 Then
                ' While grouping is active, the first SortInfo entry is the outermost grouped
                ' column, so groups at that level are ordered by their summed Total.
                Dim currentColumn As GridColumn = grdViewCompras.SortInfo.Item(0).Column
                grdViewCompras.GroupSummarySortInfo.Add(itemNova, ColumnSortOrder.Ascending, currentColumn)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Public Sub OcultaGrafico()
        Try
            ' Toggles the chart's layout item between shown and hidden. Any visibility other than
            ' Always becomes Always.
            If LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '********************************************************************************************************************************************
    '
    '                                                               EVENTOS Form

    Private Sub frm_relatorio_compras_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setup runs in this order, with the selected report's structure built last, after the
        ' report and company lists are loaded.
        NovoForm()
        CriaEstruturaGrid()
        CarregaRelatorios()
        CarregaEmpresas()

        CriaEstruturaRelatorioSelecionado()
    End Sub

    Private Sub frm_relatorio_compras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled, both shortcuts are ignored. F5 and Escape are checked
        ' independently.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    '********************************************************************************************************************************************
    '
    '                                                               EVENTOS Botões


    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' It carries no Handles clause, so nothing in this file wires it to a view. It colours cells
    ''' whose row Status is "PAGA" dark green with white text.
    ''' </summary>
    Private Sub grdViewBoletos_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs)
        Try
            Dim View As GridView = CType(sender, GridView)
            If View.GetRowCellValue(e.RowHandle, "Status").ToString = "PAGA" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSalvarRelatorios_Click(sender As Object, e As EventArgs) Handles btnSalvarRelatorios.Click
        SalvaRelatorio()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub

    ''' <summary>
    ''' A single click loads the saved report's settings. A double click or Enter generates it, and
    ''' Delete removes it from the favourites.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As Object, e As EventArgs) Handles grdControlRelatorios.Click
        CarregaRelatorioSelecionado()
    End Sub


    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub


    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Delete Then
            ExcluiRelatorioFavorito()
        End If
    End Sub

    Private Sub btnImprimirComGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub

    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewCompras.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewCompras.CollapseAllGroups()
    End Sub

    Private Sub btnCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        ' The group panel is shown so that fields from the customization window can be dragged
        ' into grouping.
        grdViewCompras.OptionsView.ShowGroupPanel = True
        grdViewCompras.ColumnsCustomization()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If
            ' Negative handles are not data rows, so they have no Status to read.
            If (e.RowHandle < 0) Then
                Exit Sub
            End If

            ' This runs for every cell, so the whole row of a "Manual" report turns dark green.
            If grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString() = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOcultaGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultaGrafico.ItemClick
        OcultaGrafico()
    End Sub

End Class
