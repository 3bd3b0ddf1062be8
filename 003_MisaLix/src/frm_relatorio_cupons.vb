' Builds and prints the sales-coupon report. The user picks companies, a date range and a report
' entry, which is either built in or saved earlier as a "Manual" favorite. On load the form
' creates its grid columns, loads companies and the report list, and sets both dates to today.
' GerarRelatorio passes the dates, the checked companies and the chosen row's "Comando" to a
' cls_rpt_vendas_cupons instance and binds the result to grdViewCupons, which has product and
' payment detail views. It then groups by the report description or applies the saved layout.
' Helper objects are created on demand and set back to Nothing after each operation, so every
' method creates what it needs.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.Data.Summary
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Public Class frm_relatorio_cupons
    ''' <summary>
    ''' Helper for progress bars, company selection, sub-grids and favorites. Methods create it with
    ''' an IsNothing check, and CarregaEmpresas, GerarRelatorio, SalvaRelatorio,
    ''' ExcluiRelatorioFavorito and ImprimirRelatorio set it back to Nothing. A caller must not
    ''' expect it to survive from an earlier call.
    ''' </summary>
    Dim Utilitarios As cls_utilitarios
    ''' <summary>
    ''' Used only by ImprimirRelatorio to load the product lines of each coupon. It keeps the
    ''' company and closing number of the row being processed and is released after a successful
    ''' print.
    ''' </summary>
    Dim Conciliacao As cls_financeiro_conciliacao_caixa
    ''' <summary>
    ''' Report generator. GerarRelatorio gives it the dates, the company id, the progress helper and
    ''' the grouping command, and CarregaRelatorios reads the list of available reports from it.
    ''' </summary>
    Dim relatorio As cls_rpt_vendas_cupons
    ''' <summary>
    ''' Detail view for the product lines under each coupon row. CriaEstruturaGridCupons replaces it
    ''' with a new GridView before adding columns, so each generation builds on a fresh view.
    ''' </summary>
    Dim grdProdutos As New DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Detail view for the payments under each coupon row. It is rebuilt the same way as
    ''' grdProdutos, using the "Recebimento" name instead of "Produtos".
    ''' </summary>
    Dim grdPagamento As New DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Created on demand in ImprimirRelatorio and set to Nothing when a print finishes normally.
    ''' </summary>
    Dim vendaProduto As cls_rpt_vendas_produtos
    ''' <summary>
    ''' Loads the payments of one coupon through its Filtro. ImprimirRelatorio keeps one instance
    ''' for the whole coupon loop, changes only the filter values per row, and clears it after the
    ''' preview.
    ''' </summary>
    Dim faturamento As cls_rpt_financeiro_faturamento

    ''' <summary>
    ''' Resets the filter area to a one-day range of today, reopens the filter pane that
    ''' GerarRelatorio collapses, and puts the cursor on the start date.
    ''' </summary>
    Public Sub NovoForm()
        Try
            ' Date.Now.Date drops the time part, so both pickers hold today at midnight and the
            ' default range covers one day.
            dtpInicial.EditValue = Date.Now.Date
            dtpFinal.EditValue = Date.Now.Date
            'expande a nav bar
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            'define foco dtp inicial
            dtpInicial.Select()

        Catch ex As Exception
            ' Errors go to GravaErroGeral with the legacy Err number and description plus the
            ' exception object. Every public method here uses this outer handler.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the company selection grid. GerarRelatorio later reads its check column through
    ''' CarregaEmpresasSelecionadas, and ImprimirRelatorio reads it to build the company label.
    ''' </summary>
    Public Sub CarregaEmpresas()
        Try

            ' The helper is created only when missing and is released right after the grid is
            ' bound.
            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            grdControlEmpresas.DataSource = Utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()
            ' Released so that GerarRelatorio and the other methods start with a new helper.
            ' Nothing else in this method uses it.
            Utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Creates the columns of the company grid and the report list grid. Other methods read these
    ''' captions by name: "Descrição", "Status" and "Comando" are read in GerarRelatorio,
    ''' SalvaRelatorio, ExcluiRelatorioFavorito and the row style handler, so renaming a caption
    ''' here breaks those lookups.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            ' One bold 8-point font, named after the coupon grid's row font, is shared by the
            ' headers, rows and footers of both grids built here.
            Dim fonte As New Font(grdViewCupons.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            ' The check editor stores the strings "1" and "0" instead of Boolean values. An empty
            ' string shows as the grayed state, so the "Check" column holds text.
            Dim checkbox As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            checkbox.ValueChecked = "1"
            checkbox.ValueUnchecked = "0"
            checkbox.ValueGrayed = ""
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Index 0 is the "Check" column only because it is the first column created on
            ' grdViewEmpresas. Adding a column before it would move the check editor to the wrong
            ' column.
            grdViewEmpresas.Columns(0).ColumnEdit = checkbox
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            'Definindo fontes
            grdViewEmpresas.Appearance.HeaderPanel.Font = fonte
            grdViewEmpresas.Appearance.Row.Font = fonte
            grdViewEmpresas.Appearance.FooterPanel.Font = fonte
            grdViewEmpresas.Appearance.GroupFooter.Font = fonte
            ' Widths are fitted after the bold font is set, so that they fit the text as it will
            ' be drawn.
            grdViewEmpresas.BestFitColumns()

            'relatorios
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' A value of "Manual" marks a saved favorite. It paints the row dark green, makes
            ' GerarRelatorio load the saved grid layout, and is the only case in which
            ' ExcluiRelatorioFavorito deletes the row.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The text in this column becomes relatorio.ComandoAgrupamento when a report is
            ' generated. SalvaRelatorio stores it together with a new favorite.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            'Definindo fontes
            grdViewRelatorios.Appearance.HeaderPanel.Font = fonte
            grdViewRelatorios.Appearance.Row.Font = fonte
            grdViewRelatorios.Appearance.FooterPanel.Font = fonte
            grdViewRelatorios.Appearance.GroupFooter.Font = fonte
            grdViewRelatorios.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the coupon grid and its two detail views. It runs on load and again at the start of
    ''' every generation, before the new data source is bound. Grouping, printing, row styling and
    ''' the custom summary all read these columns by caption, so the captions must stay in step with
    ''' that code and with the columns GeraRelatorio returns.
    ''' </summary>
    Public Sub CriaEstruturaGridCupons()
        Try
            Dim fonte As New Font(grdViewCupons.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            ' Of all the coupon columns, only "N° Cupom" is created with
            ' GroupFooterShowMode.VisibleAlways; the others use VisibleIfExpanded.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, True, "N° Cupom", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "N° Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Data Operação", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Data Base", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nº Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nº Fechamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cpf/Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Money columns use the "{0:c2}" pattern, which shows currency with two decimals in
            ' the current culture. For example, 12.5 appears as the local form of 12.50.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Dinheiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cheque", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cartão", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Ticket", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Cortesia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Pendura", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Serviço", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Líquido Produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Total Recebimento", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Troco", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Repique", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, True, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "Período" and "Módulo" are grouping levels in the "Cupom por Data, Módulo e Período"
            ' report.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Período", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nº Ctrl", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Columns from "Agrupamento" to "Telefone" are read as text when printing, and their
            ' values are copied into the cls_rpt_vendas_cupons_campos fields.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Agrupamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nome Entregador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Código Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Nome Cliente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' A value of "SIM" paints the row dark red, leaves the row out of custom summaries,
            ' and asks for deleted product lines when printing.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Excluído", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Data exclusão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Gerente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Motivo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' "Empresa" becomes the first grouping level when more than one company is selected.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' ImprimirRelatorio passes this code as IdLojaCadastro to both the product query and
            ' the payment query, so each coupon's details come from its own company.
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Código Empresa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Status Emissor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCupons, grdControlCupons, False, "Coo Emissor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            'Definindo fontes
            grdViewCupons.Appearance.HeaderPanel.Font = fonte
            grdViewCupons.Appearance.Row.Font = fonte
            grdViewCupons.Appearance.FooterPanel.Font = fonte
            ' Only header, row and footer fonts are set here. The group footer keeps its default
            ' font in this grid.
            grdViewCupons.BestFitColumns()


            ' The helper created here is not released, because GerarRelatorio calls this method
            ' and then keeps using the same Utilitarios instance.
            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            ' Both detail views are replaced by new GridView objects, so the sub-grid calls below
            ' add columns to empty views rather than to the views from the previous run.
            grdProdutos = Nothing
            grdPagamento = Nothing
            grdProdutos = New DevExpress.XtraGrid.Views.Grid.GridView
            grdPagamento = New DevExpress.XtraGrid.Views.Grid.GridView

            ' Every product column passes "Produtos" with the view. The payment columns below pass
            ' "Recebimento" with grdPagamento, on the same grdControlCupons.
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", True, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            ' "{0:n3}" shows quantities with three decimals. For example, 0.25 appears as 0.250.
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdProdutos, grdControlCupons, "Produtos", False, "Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            grdProdutos.Appearance.HeaderPanel.Font = fonte
            grdProdutos.Appearance.Row.Font = fonte
            grdProdutos.Appearance.FooterPanel.Font = fonte
            grdProdutos.BestFitColumns()
            'recebimento
            Utilitarios.CriaColunasSubGrid(grdPagamento, grdControlCupons, "Recebimento", True, "Nº Pedido", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdPagamento, grdControlCupons, "Recebimento", False, "Forma Pagamento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdPagamento, grdControlCupons, "Recebimento", False, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdPagamento, grdControlCupons, "Recebimento", False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdPagamento, grdControlCupons, "Recebimento", False, "Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, True, False, True, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            grdPagamento.Appearance.HeaderPanel.Font = fonte
            grdPagamento.Appearance.Row.Font = fonte
            grdPagamento.Appearance.FooterPanel.Font = fonte
            grdPagamento.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the report list for the logged-in store id Idloja. It runs on load and after a
    ''' favorite is saved or deleted, so the list shows the change.
    ''' </summary>
    Public Sub CarregaRelatorios()
        Try
            If IsNothing(relatorio) Then relatorio = New cls_rpt_vendas_cupons
            ' The list is always read with the global Idloja. GerarRelatorio later replaces this
            ' value with the id taken from the checked companies.
            relatorio.IdLojaCadastro = Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis()
            grdViewRelatorios.BestFitColumns()
            ' Released at once. GerarRelatorio creates its own instance when it needs one.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Checks both dates and the focused report row, disables the form, loads the checked
    ''' companies, and binds the generator's result to the coupon grid. It then groups by the report
    ''' description or applies the saved layout, expands the groups, and restores the form.
    ''' </summary>
    Public Sub GerarRelatorio()
        Try
            grdViewRelatorios.Focus()
            ' IsDate rejects Nothing, empty text and strings that do not parse. The exit happens
            ' before the form is disabled, so nothing needs restoring.
            If Not IsDate(dtpInicial.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' An empty report list, or no focused data row, ends the method with no message.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub
            Dim linha As System.Data.DataRow = grdViewRelatorios.GetFocusedDataRow()
            If IsNothing(linha) Then Exit Sub


            ' Disabling the form blocks input. The KeyDown handler also checks Enabled, so F5
            ' cannot start a second run while this one is working.
            Enabled = False
            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            If IsNothing(relatorio) Then relatorio = New cls_rpt_vendas_cupons
            'inicializa barra de progresso
            Utilitarios.BarraProgressoInicializa(Me)
            relatorio.DataInicial = CDate(dtpInicial.EditValue)
            relatorio.DataFinal = CDate(dtpFinal.EditValue)
            relatorio.UtilitarioBarra = Utilitarios
            'carrega empresas
            Try
                ' The company ids come from the check column of grdViewEmpresas. If reading them
                ' throws, the message is shown, the progress bar is closed and the form is
                ' re-enabled before returning.
                Utilitarios.CarregaEmpresasSelecionadas(grdViewEmpresas)
                relatorio.IdLojaCadastro = Utilitarios.IdlojaCadastro
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Utilitarios.BarraProgressoFecha()
                Enabled = True
                Exit Sub
            End Try

            'informa comando agrupamento
            relatorio.ComandoAgrupamento = linha.Item("Comando").ToString
            Try
                'cria estrutura grid
                CriaEstruturaGridCupons()
                grdControlCupons.DataSource = relatorio.GeraRelatorio()
                ' The group panel starts hidden and is shown further down only if some grouping
                ' ended up applied.
                grdViewCupons.OptionsView.ShowGroupPanel = False
                'Trata casa nescessário expandir grid
                If linha.Item("Descrição").ToString = "Cupom por Data, Módulo e Período" Then
                    ' The company level is added only when more than one company is checked, so a
                    ' single-company report does not have a grouping level that holds just one
                    ' company.
                    If Utilitarios.TotalEmpresasSelecao > 1 Then
                        grdViewCupons.Columns("Empresa").GroupIndex = 0
                        grdViewCupons.Columns("Data Base").GroupIndex = 1
                        grdViewCupons.Columns("Módulo").GroupIndex = 2
                        grdViewCupons.Columns("Período").GroupIndex = 3
                    Else
                        grdViewCupons.Columns("Data Base").GroupIndex = 0
                        grdViewCupons.Columns("Módulo").GroupIndex = 1
                        grdViewCupons.Columns("Período").GroupIndex = 2
                    End If
                End If
                If linha.Item("Descrição").ToString = "Cupom por Caixa" Then
                    If Utilitarios.TotalEmpresasSelecao > 1 Then
                        grdViewCupons.Columns("Empresa").GroupIndex = 0
                        grdViewCupons.Columns("Nº Caixa").GroupIndex = 1
                    Else
                        grdViewCupons.Columns("Nº Caixa").GroupIndex = 0
                    End If
                End If

                If linha.Item("Descrição").ToString = "Cupom por Nº Fechamento" Then
                    If Utilitarios.TotalEmpresasSelecao > 1 Then
                        grdViewCupons.Columns("Empresa").GroupIndex = 0
                        grdViewCupons.Columns("Nº Fechamento").GroupIndex = 1
                    Else
                        grdViewCupons.Columns("Nº Fechamento").GroupIndex = 0
                    End If
                End If
                ' Favorites are saved under the global Idloja (see SalvaRelatorio), but
                ' IdlojaCadastro was replaced by the checked-company id earlier in this method. It
                ' is reset here so the layout is looked up under the same store id it was saved
                ' with.
                If linha.Item("Status").ToString = "Manual" Then
                    Utilitarios.IdlojaCadastro = Idloja
                    ' The saved layout is applied on top of the bound grid and can bring its own
                    ' grouping, which the GroupCount check below then detects.
                    Utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.CUPONS_DE_VENDAS, linha.Item("Descrição").ToString, grdViewCupons)
                    grdViewCupons.ExpandAllGroups()
                End If
                ' Any grouping, built in or from a layout, turns the group panel on so the user
                ' can see and change the group levels.
                If grdViewCupons.GroupCount > 0 Then grdViewCupons.OptionsView.ShowGroupPanel = True
                ' Each group level is expanded in turn. For example, with Empresa, Data Base,
                ' Módulo and Período as groups, GroupCount is 4 and levels 0 through 3 are
                ' expanded.
                For i As Integer = 0 To grdViewCupons.GroupCount - 1
                    grdViewCupons.ExpandGroupLevel(i)
                Next

                ' The filter pane is collapsed to give the results more room. NovoForm is what
                ' expands it again.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                grdViewCupons.BestFitColumns()
                ' The detail views are fitted as well, because the rebuild at the top of this
                ' block replaced them.
                grdProdutos.BestFitColumns()
                grdPagamento.BestFitColumns()
                Utilitarios.BarraProgressoFecha()

            Catch ex As Exception
                Enabled = True
                Utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                Utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            ' Success path: the form is restored and both helpers are released, so the next run
            ' starts new ones.
            Enabled = True
            relatorio = Nothing
            Utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current coupon grid layout as a favorite under the typed title, together with the
    ''' "Comando" of the focused report row.
    ''' </summary>
    Public Sub SalvaRelatorio()
        Try
            ' A title of only spaces is rejected, but the text that gets saved below is
            ' txtTitulo.Text as typed, with its spaces kept.
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' An empty report list exits with no message. Only a missing focused row gets a
            ' message.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub
            Dim linha As System.Data.DataRow = grdViewRelatorios.GetFocusedDataRow()
            If IsNothing(linha) Then
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            ' Favorites are stored under the global Idloja. This is the same id GerarRelatorio
            ' sets back before loading a saved layout.
            Utilitarios.IdlojaCadastro = Idloja
            Try
                ' The layout passed in is the grdViewCupons layout as it is now, including any
                ' grouping the user dragged onto it after generating.
                Utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.CUPONS_DE_VENDAS, txtTitulo.Text, grdViewCupons, linha.Item("Comando").ToString)
            Catch ex As Exception
                Utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Utilitarios = Nothing
            ' The list is reloaded so the new favorite appears, and the title box is cleared only
            ' after the save has succeeded.
            CarregaRelatorios()
            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favorite after asking for confirmation. Rows whose "Status" is not
    ''' "Manual" are ignored with no message, so built-in reports cannot be removed.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()
        Try
            If grdViewRelatorios.RowCount > 0 Then
                Dim linha As System.Data.DataRow = grdViewRelatorios.GetFocusedDataRow()
                If Not IsNothing(linha) Then
                    If linha.Item("Status").ToString = "Manual" Then
                        ' DefaultButton2 makes No the default answer. This matters because the
                        ' method is reached from the Delete key on the report grid.
                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
                            Utilitarios.IdlojaCadastro = Idloja
                            Try
                                ' The favorite is identified by the report sector constant and its
                                ' "Descrição" text, looked up under the global Idloja set just
                                ' above.
                                Utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.CUPONS_DE_VENDAS, linha.Item("Descrição").ToString)
                                ' The list is reloaded before the success message, so the deleted
                                ' row is already gone when the message appears.
                                CarregaRelatorios()
                                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                Utilitarios = Nothing
                            Catch ex As Exception
                                Utilitarios = Nothing
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End Try
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form. The Esc key and the Voltar button both call it.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the detailed printed report. For each coupon data row in the grid it collects the
    ''' header fields, the product lines from Conciliacao and the payments from faturamento into
    ''' three lists. These lists feed rpt_vendas_cupons and its product and payment subreports, and
    ''' the result opens in a ribbon preview.
    ''' </summary>
    Public Sub ImprimirRelatorio()
        Try
            'valida se nossa grid esta vazio
            If grdViewCupons.RowCount <= 0 Then Exit Sub
            Dim linha As System.Data.DataRow = grdViewRelatorios.GetFocusedDataRow()
            If IsNothing(linha) Then Exit Sub
            'Função que gera o próprio relatório com base na lista de produtos selecionados
            Dim fonte As New Font(grdViewCupons.Appearance.Row.Font.Name, 8, FontStyle.Regular)
            Dim dados As New DataTable
            If IsNothing(Utilitarios) Then Utilitarios = New cls_utilitarios
            If IsNothing(Conciliacao) Then Conciliacao = New cls_financeiro_conciliacao_caixa
            ' The form stays disabled while the lists are built and until the preview call
            ' returns.
            Enabled = False

            Dim _campos As cls_rpt_vendas_cupons_campos
            Dim _produto As cls_rpt_vendas_cupons_produtos
            Dim _pagamento As cls_rpt_vendas_cupons_recebimentos
            Dim LstPagamento As List(Of cls_rpt_vendas_cupons_recebimentos)
            Dim lstProduto As List(Of cls_rpt_vendas_cupons_produtos)

            Dim lstCampos As List(Of cls_rpt_vendas_cupons_campos)


            _campos = New cls_rpt_vendas_cupons_campos
            _produto = New cls_rpt_vendas_cupons_produtos
            _pagamento = New cls_rpt_vendas_cupons_recebimentos
            LstPagamento = New List(Of cls_rpt_vendas_cupons_recebimentos)
            lstProduto = New List(Of cls_rpt_vendas_cupons_produtos)

            lstCampos = New List(Of cls_rpt_vendas_cupons_campos)
            If IsNothing(vendaProduto) Then vendaProduto = New cls_rpt_vendas_produtos
            Try
                'guarda dados nas class para o relatório
                Utilitarios.BarraProgressoInicializa(Me)
                ' The loop walks the view by visible index and turns each index into a row handle.
                ' Records therefore follow the grid's current sort and grouping order.
                For visivel As Integer = 0 To grdViewCupons.RowCount - 1
                    Dim Dr As Integer = grdViewCupons.GetVisibleRowHandle(visivel)
                    ' The progress value is the 1-based position out of RowCount. For example, the
                    ' 3rd of 50 visible rows shows 3 of 50.
                    Utilitarios.BarraProgressoEditaValor(grdViewCupons.RowCount, visivel + 1, "Montando relatório aguarde...")
                    ' Group rows and rows with no coupon number are skipped, so only coupon data
                    ' rows produce records.
                    If grdViewCupons.IsGroupRow(Dr) = False And Not IsNothing(grdViewCupons.GetRowCellValue(Dr, "N° Cupom")) Then
                        'emite um cupom
                        _campos = Nothing
                        If IsNothing(_campos) Then _campos = New cls_rpt_vendas_cupons_campos
                        ' If the coupon number cannot be converted, the error only goes to debug
                        ' output and the record keeps the default NumeroCupom.
                        Try
                            _campos.NumeroCupom = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Cupom").ToString)
                        Catch ex As Exception
                           Debug.Print(ex.Message)
                        End Try

                        ' The other numeric cells are converted without a guard. An empty or
                        ' non-numeric value makes CDbl throw, and the Catch below then ends the
                        ' whole print with a message.
                        _campos.NumeroPedido = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Pedido").ToString)
                        _campos.DataOperacao = grdViewCupons.GetRowCellValue(Dr, "Data Operação").ToString
                        ' The date is converted from its text form, so it is parsed with the
                        ' current culture's date format.
                        _campos.DataBase = CDate(grdViewCupons.GetRowCellValue(Dr, "Data Base").ToString)
                        _campos.NumeroCaixa = CDbl(grdViewCupons.GetRowCellValue(Dr, "Nº Caixa").ToString)
                        _campos.NumeroFechamento = CDbl(grdViewCupons.GetRowCellValue(Dr, "Nº Fechamento").ToString)
                        _campos.CpfCnpj = grdViewCupons.GetRowCellValue(Dr, "Cpf/Cnpj").ToString
                        _campos.Dinheiro = CDbl(grdViewCupons.GetRowCellValue(Dr, "Dinheiro").ToString)
                        _campos.Cheque = CDbl(grdViewCupons.GetRowCellValue(Dr, "Cheque").ToString)
                        _campos.Cartao = CDbl(grdViewCupons.GetRowCellValue(Dr, "Cartão").ToString)
                        _campos.Ticket = CDbl(grdViewCupons.GetRowCellValue(Dr, "Ticket").ToString)
                        _campos.Pendura = CDbl(grdViewCupons.GetRowCellValue(Dr, "Pendura").ToString)
                        _campos.Cortesia = CDbl(grdViewCupons.GetRowCellValue(Dr, "Cortesia").ToString)
                        _campos.TotalProduto = CDbl(grdViewCupons.GetRowCellValue(Dr, "Total Produto").ToString)
                        _campos.TotalServico = CDbl(grdViewCupons.GetRowCellValue(Dr, "Total Serviço").ToString)
                        _campos.TotalDesconto = CDbl(grdViewCupons.GetRowCellValue(Dr, "Total Desconto").ToString)
                        _campos.TotalAcrescimo = CDbl(grdViewCupons.GetRowCellValue(Dr, "Total Acréscimo").ToString)
                        _campos.LiquidoProduto = CDbl(grdViewCupons.GetRowCellValue(Dr, "Líquido Produto").ToString)
                        _campos.TotalRecebimento = CDbl(grdViewCupons.GetRowCellValue(Dr, "Total Recebimento").ToString)
                        _campos.Troco = CDbl(grdViewCupons.GetRowCellValue(Dr, "Troco").ToString)
                        _campos.Repique = CDbl(grdViewCupons.GetRowCellValue(Dr, "Repique").ToString)
                        _campos.Periodo = grdViewCupons.GetRowCellValue(Dr, "Período").ToString
                        _campos.Modulo = grdViewCupons.GetRowCellValue(Dr, "Módulo").ToString
                        _campos.NumeroConrtole = grdViewCupons.GetRowCellValue(Dr, "Nº Ctrl").ToString
                        _campos.Agrupamento = grdViewCupons.GetRowCellValue(Dr, "Agrupamento").ToString
                        _campos.NomeEntregador = grdViewCupons.GetRowCellValue(Dr, "Nome Entregador").ToString
                        _campos.CodigoCliente = grdViewCupons.GetRowCellValue(Dr, "Código Cliente").ToString
                        _campos.NomeCliente = grdViewCupons.GetRowCellValue(Dr, "Nome Cliente").ToString
                        _campos.Telefone = grdViewCupons.GetRowCellValue(Dr, "Telefone").ToString
                        _campos.Excluido = grdViewCupons.GetRowCellValue(Dr, "Excluído").ToString
                        _campos.DataExcluido = grdViewCupons.GetRowCellValue(Dr, "Data exclusão").ToString
                        _campos.Gerente = grdViewCupons.GetRowCellValue(Dr, "Gerente").ToString
                        _campos.Motivo = grdViewCupons.GetRowCellValue(Dr, "Motivo").ToString
                        _campos.NomeEmpresa = grdViewCupons.GetRowCellValue(Dr, "Empresa").ToString
                        lstCampos.Add(_campos)
                        _campos = Nothing

                        'trata produtos
                        Conciliacao.IdLojaCadastro = grdViewCupons.GetRowCellValue(Dr, "Código Empresa").ToString
                        Conciliacao.NumeroFechamento = grdViewCupons.GetRowCellValue(Dr, "Nº Fechamento").ToString
                        ' The "Excluído" text is turned into a Boolean for the query. "SIM" passes
                        ' True and any other value passes False.
                        dados = Conciliacao.CarregaInformacoesProdutosCupom(grdViewCupons.GetRowCellValue(Dr, "N° Pedido").ToString, IIf(grdViewCupons.GetRowCellValue(Dr, "Excluído").ToString = "SIM", True, False))
                        ' Each returned row becomes one product record that carries the coupon,
                        ' closing and order numbers of its parent row. An empty table adds nothing
                        ' for this coupon.
                        For i As Integer = 0 To dados.Rows.Count - 1
                            _produto = Nothing
                            If IsNothing(_produto) Then _produto = New cls_rpt_vendas_cupons_produtos
                            _produto.NumeroCupom = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Cupom").ToString)
                            _produto.NumeroFechamento = CDbl(grdViewCupons.GetRowCellValue(Dr, "Nº Fechamento").ToString)
                            _produto.NumeroPedido = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Pedido").ToString)
                            ' The product table read here has the column "Valor Unitário" (read
                            ' below), not the grid caption "V.Unitário". These values come from
                            ' the query result, not from grdProdutos.
                            _produto.Acrescimo = CDbl(dados.Rows(i).Item("Acréscimo"))
                            _produto.CodigoProduto = CDbl(dados.Rows(i).Item("Código"))
                            _produto.Desconto = CDbl(dados.Rows(i).Item("Desconto"))
                            _produto.DescricaoProduto = CStr(dados.Rows(i).Item("Descrição"))
                            _produto.Qtd = CDbl(dados.Rows(i).Item("Qtd"))
                            _produto.Subtotal = CDbl(dados.Rows(i).Item("Subtotal"))
                            _produto.Total = CDbl(dados.Rows(i).Item("Total"))
                            _produto.Und = CStr(dados.Rows(i).Item("Und"))
                            _produto.Unitario = CDbl(dados.Rows(i).Item("Valor Unitário"))
                            lstProduto.Add(_produto)
                        Next
                        'trata pagamentos
                        If IsNothing(faturamento) Then faturamento = New cls_rpt_financeiro_faturamento
                        faturamento.Filtro.IdLojaCadastro = grdViewCupons.GetRowCellValue(Dr, "Código Empresa").ToString
                        faturamento.Filtro.NumeroPedido = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Pedido").ToString)
                        ' The closing number of the row is passed as the filter's NumeroAbertura.
                        faturamento.Filtro.NumeroAbertura = CDbl(grdViewCupons.GetRowCellValue(Dr, "Nº Fechamento").ToString)
                        dados = faturamento.CarregaInformacaoRecebimento()
                        For i As Integer = 0 To dados.Rows.Count - 1
                            ' _pagamento is set to Nothing after each Add, so this check creates a
                            ' new object for every payment row. The first row reuses the object
                            ' created before the loop.
                            If IsNothing(_pagamento) Then _pagamento = New cls_rpt_vendas_cupons_recebimentos
                            _pagamento.Especie = CStr(dados.Rows(i).Item("Espécie"))
                            _pagamento.FormaPagamento = CStr(dados.Rows(i).Item("Forma Pagamento"))
                            _pagamento.NumeroCupom = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Cupom").ToString)
                            _pagamento.NumeroFechamento = CDbl(grdViewCupons.GetRowCellValue(Dr, "Nº Fechamento").ToString)
                            _pagamento.NumeroPedido = CDbl(grdViewCupons.GetRowCellValue(Dr, "N° Pedido").ToString)
                            _pagamento.Valor = CDbl(dados.Rows(i).Item("Valor"))
                            LstPagamento.Add(_pagamento)
                            _pagamento = Nothing
                        Next
                    End If
                Next
            Catch ex As Exception
                Enabled = True
                Utilitarios.BarraProgressoFecha()
                Utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            'carrega bando de dados

            Dim rel As New rpt_vendas_cupons
            ' The subreports receive flat lists holding every coupon's products and payments, and
            ' the main report receives one record per coupon.
            Dim subProduto As New rpt_vendas_cupons_produtos
            Dim subRecebimento As New rpt_vendas_cupons_recebimento
            Try
                subProduto.DataSource = lstProduto
                subRecebimento.DataSource = LstPagamento
                rel.subProdutos.ReportSource = subProduto
                rel.subRecebimento.ReportSource = subRecebimento
                rel.DataSource = lstCampos

                ' The company label is built from the companies checked in grdViewEmpresas.
                rel.lblEmpresa.Text = Utilitarios.ObtemNomeEmpresaRelatorio(grdViewEmpresas, True)
                rel.lblTitulo.Text = "Listagem de Cupons"
                rel.lblSistema.Text = NomeVersaoGw
                ' The dates are joined as text with their default conversion to make the period
                ' label.
                rel.lblPeriodo.Text = "Período " & dtpInicial.EditValue & " à " & dtpFinal.EditValue
                rel.lblOperador.Text = NomeUsuarioAbertura
                rel.lblDataImpressao.Text = Date.Now

                ' The logo is cached in a TempImg folder under the startup path, named after
                ' Idloja. It is downloaded from the configured server host and port only when the
                ' cached file is missing. If the download fails, the bundled logo_gestor.png is
                ' used instead.
                If Not File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                    If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                        rel.pcbLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                    Else
                        rel.pcbLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                    End If
                Else
                    rel.pcbLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                End If


                ' The progress bar is closed and the helper released before the preview opens, so
                ' the bar is not left over the preview.
                Utilitarios.BarraProgressoFecha()
                Utilitarios = Nothing
                rel.ShowRibbonPreviewDialog()
            Catch ex As Exception
                Enabled = True
                Utilitarios.BarraProgressoFecha()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Enabled = True

            ' The query helpers are released only after a successful preview. Next time they are
            ' created again on demand.
            vendaProduto = Nothing
            faturamento = Nothing
            Conciliacao = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the coupon grid as it is shown, using FormataImpressaoRelatorio. The focused report's
    ''' description is the title and the date range is the period text.
    ''' </summary>
    Public Sub ImprimirRelatorioListagem()
        Try
            'valida se nossa grid esta vazio
            If grdViewCupons.RowCount <= 0 Then Exit Sub
            Dim fonte As New Font(grdViewCupons.Appearance.Row.Font.Name, 8, FontStyle.Regular)
            ' Groups print in their on-screen state instead of being forced open. PrintDetails
            ' adds the product and payment detail views to the printout.
            grdViewCupons.OptionsPrint.ExpandAllGroups = False
            grdViewCupons.OptionsPrint.PrintDetails = True
            grdViewCupons.OptionsPrint.UsePrintStyles = True
            ' White group and total footers, plus a regular 8-point font for rows, lines and
            ' footers, are applied only to the printed copy.
            grdViewCupons.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewCupons.AppearancePrint.GroupFooter.Font = fonte
            grdViewCupons.AppearancePrint.FooterPanel.Font = fonte
            grdViewCupons.AppearancePrint.Row.Font = fonte
            grdViewCupons.AppearancePrint.Lines.Font = fonte
            grdViewCupons.AppearancePrint.FooterPanel.BackColor = Color.White
            Dim linha As System.Data.DataRow = grdViewRelatorios.GetFocusedDataRow()
            ' A focused report row is required, because its description becomes the title of the
            ' printout.
            If IsNothing(linha) Then Exit Sub
            Dim Filtro As String = ""
            FormataImpressaoRelatorio(grdControlCupons, linha.Item("Descrição").ToString, dtpInicial.EditValue & " à " & dtpFinal.EditValue, True, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters here: the column structure is created before the grids are filled, and
    ''' NovoForm runs last to set the dates and place the focus.
    ''' </summary>
    Private Sub frm_relatorio_cupons_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        CriaEstruturaGridCupons()
        CarregaEmpresas()
        CarregaRelatorios()
        NovoForm()
    End Sub

    ''' <summary>
    ''' Keys are ignored while the form is disabled during work. F5 generates the report and Esc
    ''' closes the form.
    ''' </summary>
    Private Sub frm_relatorio_cupons_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' The Gerar button, Enter on the report grid and a double-click on it all run the same
    ''' generation.
    ''' </summary>
    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorio()
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        SalvaRelatorio()
    End Sub

    ''' <summary>
    ''' Pressing Enter in the title box saves the favorite, the same as the Salvar button.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub
    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub
    ''' <summary>
    ''' On the report grid, Enter generates the focused report and Delete tries to remove it as a
    ''' favorite.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then GerarRelatorio()
        If e.KeyCode = Keys.Delete Then ExcluiRelatorioFavorito()
    End Sub

    ''' <summary>
    ''' Paints favorite rows ("Status" = "Manual") white on dark green. Negative handles, such as
    ''' group rows, are skipped, and errors are ignored so painting continues.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub
            If grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every group in the coupon grid.
    ''' </summary>
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewCupons.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Collapses every group in the coupon grid.
    ''' </summary>
    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewCupons.CollapseAllGroups()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirRelatorio()
    End Sub

    ''' <summary>
    ''' Paints deleted coupons ("Excluído" = "SIM") white on dark red. Group rows, which have
    ''' negative handles, are skipped.
    ''' </summary>
    Private Sub grdViewCupons_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewCupons.RowCellStyle
        Try
            If grdViewCupons.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub
            If grdViewCupons.GetRowCellValue(e.RowHandle, "Excluído").ToString = "SIM" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Running total shared between calls of the custom summary handler. It is reset at the Start
    ''' and Finalize stages of each summary.
    ''' </summary>
    Private valorTotalGrid As Double = 0
    ''' <summary>
    ''' Computes custom summaries on the coupon grid while skipping rows marked "Excluído" = "SIM".
    ''' For example, rows of 10, 20 (marked SIM) and 5 give a total of 15. The value is added up at
    ''' the Calculate stage and given back at the end of each summary.
    ''' </summary>
    Private Sub grdViewCupons_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles grdViewCupons.CustomSummaryCalculate
        Try
            If grdViewCupons.RowCount <= 0 Then Exit Sub
            Dim ID As Integer = Convert.ToInt32(TryCast(e.Item, GridSummaryItem).Tag)
            Dim view As GridView = TryCast(sender, GridView)
            If grdViewCupons.GetRowCellValue(e.RowHandle, "Excluído").ToString = "SIM" Then Exit Sub
            If e.SummaryProcess = CustomSummaryProcess.Start Then
                valorTotalGrid = 0
            End If

            If e.SummaryProcess = CustomSummaryProcess.Calculate Then
                ' The value of the summary item's field in the current row is added to the running
                ' total, and the total so far is reported after each row.
                valorTotalGrid += view.GetRowCellValue(e.RowHandle, e.Item.fieldname)
                e.TotalValue = valorTotalGrid
            End If

            ' The finished total is handed back and the shared field is cleared, so the next group
            ' or total summary starts from zero.
            If e.SummaryProcess = CustomSummaryProcess.Finalize Then
                e.TotalValue = valorTotalGrid
                valorTotalGrid = 0
            End If

            If e.IsTotalSummary Then

            ElseIf e.IsGroupSummary Then

            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Prints the grid listing rather than the detailed coupon report.
    ''' </summary>
    Private Sub btnImprimirListagem_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirListagem.ItemClick
        ImprimirRelatorioListagem()
    End Sub
End Class
