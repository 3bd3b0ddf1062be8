' Runs a fee report screen built from three DevExpress grids: the report list (Descrição, Status),
' a company picker (Check, Código, Nome Fantasia) and a result grid for the chosen report.
' NovoForm, CriaEstruturaGrid, CarregaRelatorios and CarregaEmpresas prepare the screen.
' GerarRelatorio then copies the date range, the date basis and the company grid into
' relatorio.Filtro, rebuilds the result columns, binds the rows and applies grouping or a saved
' layout, depending on the focused report's Descrição and Status. The form-level fields relatorio
' and utilitarios are created on demand and set back to Nothing when a method finishes normally,
' so the next call works on a new instance.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar

Partial Public Class frm_financeiro_reltaxas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resets the filter to a one-day range of today and opens the filter pane, which
    ''' GerarRelatorio collapses after a successful run.
    ''' </summary>
    Public Sub NovoForm()
        Try
            dtpinicial.EditValue = Date.Now.Date
            dtpfinal.EditValue = Date.Now.Date
            nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Expanded
            ' Focus starts on the start date, the first field the user is expected to change.
            dtpinicial.Select()


        Catch ex As Exception
            ' Any error here is passed to GravaErroGeral with the VB Err number and description
            ' plus the exception itself, the same pattern every method in this class uses.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    'cria as colunas necessárias no grid de RELATÓRIOS
    Public Sub CriaEstruturaGrid()
        Try
            ' One bold 8-point font, using the current row font's family, is shared by the header,
            ' rows, footer and group footer of both grids built here.
            Dim fonte As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            ' Of the two calls for this grid, only the first passes True as its third argument;
            ' the same first-call pattern is repeated for the company grid and the result grid.
            Call CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewRelatorios.Appearance.HeaderPanel.Font = fonte
            grdViewRelatorios.Appearance.Row.Font = fonte
            grdViewRelatorios.Appearance.FooterPanel.Font = fonte
            grdViewRelatorios.Appearance.GroupFooter.Font = fonte
            grdViewRelatorios.BestFitColumns()


            ' The check editor maps ticked to the string "1" and unticked to "0", so the Check
            ' column holds these text flags rather than Booleans.
            Dim chk As New RepositoryItemCheckEdit
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            chk.ValueGrayed = ""

            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Columns(0) is the Check column only because it is created before Código and Nome
            ' Fantasia; reordering these calls would attach the check editor to the wrong column.
            grdViewEmpresas.Columns(0).ColumnEdit = chk
            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewEmpresas.Appearance.HeaderPanel.Font = fonte
            grdViewEmpresas.Appearance.Row.Font = fonte
            grdViewEmpresas.Appearance.FooterPanel.Font = fonte
            grdViewEmpresas.Appearance.GroupFooter.Font = fonte
            grdViewEmpresas.BestFitColumns()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the list of reports for the current store into grdViewRelatorios.
    ''' </summary>
    Public Sub CarregaRelatorios()
        Try
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_financeiro_taxas
            End If

            ' The store id must be set on the filter before RelatoriosDisponiveis is read, because
            ' it is the only filter value assigned here.
            relatorio.Filtro.IdLojaCadastro = mdllicenca.Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis

            ' A descending sort on Status orders the list by that text value, so for example
            ' "Manual" rows come before rows whose status sorts lower.
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

            grdViewRelatorios.BestFitColumns()
            ' The instance is released at once; GerarRelatorio creates a new one when it finds
            ' relatorio empty.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the company picker; utilitarios is created only if needed and released afterwards, the
    ''' same way relatorio is handled above.
    ''' </summary>
    Public Sub CarregaEmpresas()
        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the result grid's columns for the report focused in grdViewRelatorios, and does
    ''' nothing when the list is empty or no row has focus.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()
        Try
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If


            Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(linha) Then
                Exit Sub
            End If

            Dim nomerelatorio As String
            ' Every choice below depends on this exact description text, so renaming a report in
            ' its source changes which branch it takes.
            nomerelatorio = linha.Item("Descrição").ToString


            ' The font is taken from the report list's row font, not from grdViewContas, so both
            ' grids show the same face.
            Dim fonte As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            ' isagrupador starts as True and is the tenth argument of the four Plano columns. For
            ' "Listagem de taxas" and the two Espécie reports it becomes False; "Taxa Agrupado
            ' pelo Centro de Custo" and any description not named here keep True.
            Dim isagrupador As Boolean = True

            Call CriaColunaGridGeral(grdViewContas, grdControlContas, True, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Forma Recebimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Espécie Recebimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Dt.Emissão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Dt.Vencimento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            If nomerelatorio = "Listagem de taxas" Or nomerelatorio = "Taxa Agrupado pela Espécie Recebimento" Or nomerelatorio = "Taxa Agrupado pela Forma e Espécie" Then
                isagrupador = False
            End If
            If nomerelatorio = "Taxa Agrupado pelo Centro de Custo" Then
                isagrupador = True
            End If


            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano1", DevExpress.Utils.FormatType.None, False, True, "", False, isagrupador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano2", DevExpress.Utils.FormatType.None, False, True, "", False, isagrupador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano3", DevExpress.Utils.FormatType.None, False, True, "", False, isagrupador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano4", DevExpress.Utils.FormatType.None, False, True, "", False, isagrupador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The five money columns use the "{0:c2}" format, which shows a currency value with
            ' two decimals in the current culture, and pass True in the following argument where
            ' the text columns pass False.
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Valor Bruto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Liquido", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Taxa", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewContas.Appearance.HeaderPanel.Font = fonte
            grdViewContas.Appearance.Row.Font = fonte
            grdViewContas.Appearance.FooterPanel.Font = fonte
            grdViewContas.Appearance.GroupFooter.Font = fonte

            ' Only the plain listing hides the group panel; other reports keep whatever the view
            ' already shows.
            If nomerelatorio = "Listagem de taxas" Then
                grdViewContas.OptionsView.ShowGroupPanel = False
            End If

            grdViewContas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Generates the selected report: checks the inputs, fills the filter, binds the result rows,
    ''' then groups them or loads a saved layout.
    ''' </summary>
    Public Sub GerarRelatorio()
        Try
            ' Focus moves to txtTitulo before the date editors are read, so neither date editor
            ' still has focus while its EditValue is checked.
            txtTitulo.Focus()

            If Not IsDate(dtpinicial.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If Not IsDate(dtpfinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' With no report rows or no focused row the method returns quietly, before the form is
            ' disabled, so nothing needs restoring.
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(linha) Then
                Exit Sub
            End If

            ' The form stays disabled while the report runs; both exit paths of the inner Try set
            ' it back to True.
            Enabled = False

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_financeiro_taxas
            End If

            ' The progress bar is opened on this form and closed by the inner Try on success and
            ' on failure alike.
            utilitarios.BarraProgressoInicializa(Me)

            relatorio.Filtro.DataInicial = dtpinicial.EditValue
            relatorio.Filtro.DataFinal = dtpfinal.EditValue
            relatorio.Filtro.Utilitarios = utilitarios
            ' The view object itself is handed to the filter, so the company selection is whatever
            ' grdViewEmpresas holds at this moment.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas

            ' Index 0 of optOpcaoData selects the issue date as the date basis; any other index
            ' selects the due date.
            If optOpcaoData.SelectedIndex = 0 Then
                relatorio.Filtro.DataBaseConta = DataBaseConta.EMISSAO
            Else
                relatorio.Filtro.DataBaseConta = DataBaseConta.VENCIMENTO
            End If

            Try
                ' Columns are rebuilt before binding, and the GroupIndex lookups below depend on
                ' the column names created there.
                Call CriaEstruturaRelatorioSelecionado()

                grdControlContas.DataSource = relatorio.GerarRelatorio()
                ' MontaGrafico is called only after the new rows are bound.
                MontaGrafico()

                ' Grouping levels follow GroupIndex order; for example "Taxa Agrupado pela Forma e
                ' Espécie" nests Espécie Recebimento (1) inside Forma Recebimento (0).
                If linha.Item("Descrição").ToString = "Taxa Agrupado pela Espécie Recebimento" Then
                    grdViewContas.Columns("Espécie Recebimento").GroupIndex = 0
                End If

                If linha.Item("Descrição").ToString = "Taxa Agrupado pela Forma e Espécie" Then
                    grdViewContas.Columns("Forma Recebimento").GroupIndex = 0
                    grdViewContas.Columns("Espécie Recebimento").GroupIndex = 1
                End If

                ' The centre-of-cost report nests four levels, Plano1 outermost and Plano4
                ' innermost.
                If linha.Item("Descrição").ToString = "Taxa Agrupado pelo Centro de Custo" Then
                    grdViewContas.Columns("Plano1").GroupIndex = 0
                    grdViewContas.Columns("Plano2").GroupIndex = 1
                    grdViewContas.Columns("Plano3").GroupIndex = 2
                    grdViewContas.Columns("Plano4").GroupIndex = 3
                End If

                ' For "Manual" reports the saved layout for this report description, store and
                ' report area is loaded after the grouping steps above, so whatever it applies to
                ' grdViewContas comes last.
                If linha.Item("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = mdllicenca.Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.FINANCEIRO_RELATORIO_TAXAS, linha.Item("Descrição").ToString, grdViewContas)
                    grdViewContas.ExpandAllGroups()
                End If


                ' Collapsing the filter pane leaves more room for the results; NovoForm expands it
                ' again.
                nbcFiltro.OptionsNavPane.NavPaneState = NavPaneState.Collapsed

                ' Groups are expanded and column widths fitted after all grouping and layout
                ' changes, so the final arrangement is what gets expanded and measured.
                grdViewContas.ExpandAllGroups()
                grdViewContas.BestFitColumns()

                utilitarios.BarraProgressoFecha()

            Catch ex As Exception
                ' On a failure during generation the form is re-enabled, the progress bar closed
                ' and both helpers released before the message is shown, so the next attempt
                ' starts from a new state.
                Enabled = True
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            Enabled = True


            ' Both helpers are released so the next GerarRelatorio call builds fresh instances.
            relatorio = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            ' Errors raised before the inner Try, such as in filter setup, reach this outer
            ' handler instead of the message box.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
