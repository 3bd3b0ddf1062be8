' Drives a billing report screen with three grids: a list of available and saved reports, a
' company selection grid with a check column, and a result grid that holds the report rows, plus a
' chart. On load the form builds the fixed grids, binds companies and reports, builds the result
' columns and sets default filters. Generating a report validates the dates and the focused
' report, copies the form's filters into the report object and binds its result table. It then
' rebuilds the chart from the result rows, groups the result grid by the report's key columns and,
' for saved reports, reloads their stored layout. Reports whose Status is "Manual" are saved
' favorites that can be saved from, reloaded into and deleted from the same list by their
' description. The helper fields relatorio and utilitarios are created on demand and set to
' Nothing at the end of each operation, so every method checks for Nothing before using them.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Public Class frm_relatorio_fatconciliado

    ''' <summary>
    ''' Report object created by CarregaRelatorios and GerarRelatorio and released at their end, so
    ''' its filter values are rebuilt on every run rather than carried over.
    ''' </summary>
    Dim relatorio As cls_rpt_financeiro_faturamento
    ''' <summary>
    ''' Shared helper instance; any method may have set it to Nothing, which is why each user first
    ''' tests IsNothing and creates a fresh one.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' A single font dialog instance kept for the life of the form and shown again each time by
    ''' SelecionaFonteGrid.
    ''' </summary>
    Dim formFontGrid As New frm_controle_fonte

#Region "Metodos"


    ''' <summary>
    ''' Resets the filters to their defaults: first sector option, both dates set to today with the
    ''' time part dropped, and the filter pane expanded. It runs in Load after the grids and data
    ''' are in place, and then applies the stored grid font to the result grid.
    ''' </summary>
    Public Sub NovoForm()
        Try
            optSetorFaturamento.SelectedIndex = 0
            dtpinicial.EditValue = Date.Now.Date
            dtpfinal.EditValue = Date.Now.Date
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            ' The shared font sector is set just before CarregaFonteGrid; ImprimirRelatorio and
            ' SelecionaFonteGrid repeat the same pair of steps in the same order.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.FINANCEIRO_FATURAMENTO
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios 'instancia a classe
            utilitarios.CarregaFonteGrid(grdViewContas)
            utilitarios = Nothing

            ' Gives the start date the initial focus so the user can type a period at once.
            dtpinicial.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the fixed columns of the report list and company grids. It runs first in Load, before
    ''' CarregaEmpresas and CarregaRelatorios bind data, so the columns exist when the data sources
    ''' are assigned.
    ''' </summary>
    Public Sub CriaEstruturaGrid()

        Try

            ' Keeps the grid's current font family but forces 8 points bold; the same font is then
            ' applied to every part of both grids.
            Dim fonteGrid As Font = New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, System.Drawing.FontStyle.Bold)

            ' "Descrição" is the key the rest of the form reads from the focused row to decide
            ' which report is selected and which name a favorite has.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição",
                                DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True,
                                "", False, 0, False, False, False, True, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            ' "Status" is compared with "Manual" elsewhere to tell saved favorites apart from the
            ' built-in reports.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status",
                               DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True,
                               "", False, 0, False, False, False, True, True, True, False, False, False, False,
                               True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                               "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewRelatorios.Appearance.HeaderPanel.Font = fonteGrid
            grdViewRelatorios.Appearance.Row.Font = fonteGrid
            grdViewRelatorios.Appearance.FooterPanel.Font = fonteGrid
            grdViewRelatorios.Appearance.GroupFooter.Font = fonteGrid
            grdViewRelatorios.BestFitColumns()

            '******************************************************************************
            Dim aCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' The check editor stores the strings "1" and "0"; GerarRelatorio counts selected
            ' companies by comparing cell text with "1", so these values and that test must change
            ' together.
            aCheckEdit.ValueChecked = "1"
            aCheckEdit.ValueUnchecked = "0"
            aCheckEdit.ValueGrayed = ""

            ' "Check" is created first so that it ends up at column index 0, which the ColumnEdit
            ' assignment below relies on.
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check",
                           DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False,
                           "", False, 0, False, False, False, True, True, True, False, False, False, False,
                           True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                           "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Indexing by position assumes "Check" is the first column of grdViewEmpresas.
            grdViewEmpresas.Columns(0).ColumnEdit = aCheckEdit

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código",
                          DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False,
                          "", False, 0, False, False, False, True, True, True, False, False, False, False,
                          True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                          "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia",
                         DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True,
                         "", False, 0, False, False, False, True, True, True, False, False, False, False,
                         True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                         "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewEmpresas.Appearance.HeaderPanel.Font = fonteGrid
            grdViewEmpresas.Appearance.Row.Font = fonteGrid
            grdViewEmpresas.Appearance.FooterPanel.Font = fonteGrid
            grdViewEmpresas.Appearance.GroupFooter.Font = fonteGrid
            grdViewEmpresas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the reports available to the licensed store and sorts them by Status in descending
    ''' order, which keeps rows of the same status together. SalvaRelatorio and
    ''' ExcluiRelatorioFavorito call it again so the list shows the change.
    ''' </summary>
    Public Sub CarregaRelatorios()
        Try
            If IsNothing(relatorio) Then relatorio = New cls_rpt_financeiro_faturamento 'instancia a classe
            ' The store id must be on the filter before RelatoriosDisponiveis is read.
            relatorio.Filtro.IdLojaCadastro = GwDllEstoque.mdllicenca.Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()
            ' Only the report object is released; the grid keeps the data source it was given.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the company list that the user ticks; GerarRelatorio later reads the ticks from this
    ''' grid.
    ''' </summary>
    Public Sub CarregaEmpresas()

        Try

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios 'instancia a classe
            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()
            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Defines every column of the result grid for the focused report. Each column call is the same
    ''' apart from its field, caption, format and one boolean argument taken from a desmarca flag.
    ''' All flags start False and one is set True by an exact match on the report's description
    ''' text. It runs in Load and again in GerarRelatorio before the data is bound.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()

        Try

            ' With no report rows or no focused row it leaves the current result columns
            ' untouched.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub

            Dim rowRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then Exit Sub

            Dim nomeRelatorio As String = rowRelatorio("Descrição").ToString

            Dim fonteGrid As Font = New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, System.Drawing.FontStyle.Bold)

            Dim desmarcaModulo, desmarcaCaixa, desmarcarano,
                desmarcaFechamento, desmarcavencimento, desmarcaemissao, desmarcaprestacao,
                desmarcaperiodo, desmarcaplano, desmarcaLayout, desmarcaTotaisLayout, desmarcaCortesia, desmarcaAcumulado As Boolean
            desmarcaModulo = False
            desmarcaFechamento = False
            desmarcaCaixa = False
            desmarcaprestacao = False
            desmarcaemissao = False
            desmarcavencimento = False
            desmarcarano = False
            desmarcaperiodo = False
            desmarcaplano = False
            desmarcaLayout = False
            desmarcaTotaisLayout = False
            desmarcaCortesia = False
            desmarcaAcumulado = False


            'verifica se o relatorio  possui alguma alteração em alguma coluna
            desmarcaCortesia = IIf(optSetorFaturamento.SelectedIndex = 0, False, True)

            ' Each test is an exact, case-sensitive string comparison, so renaming a report in the
            ' data breaks the match; a description that matches none leaves every flag False.
            If rowRelatorio("Descrição").ToString = "Faturamento Por Módulo" Then
                desmarcaModulo = True
            End If
            ' "Por Data" sets desmarcaprestacao, which is passed for both the tipo and data_base
            ' columns.
            If rowRelatorio("Descrição").ToString = "Faturamento Por Data" Then
                desmarcaprestacao = True
            End If
            If rowRelatorio("Descrição").ToString = "Faturamento Por Nº de Caixa" Then
                desmarcaCaixa = True
            End If
            If rowRelatorio("Descrição").ToString = "Faturamento Por Ano/Mês" Then
                desmarcarano = True
            End If
            If rowRelatorio("Descrição").ToString = "Faturamento Por Nº de Fechamento" Then
                desmarcaFechamento = True
            End If
            If rowRelatorio("Descrição").ToString = "Faturamento Por Período" Then
                desmarcaperiodo = True
            End If
            If rowRelatorio("Descrição").ToString = "Faturamento Por Centro de Custo" Then
                desmarcaplano = True
            End If

            ' These two reports set no flag, so their columns use the default False values.
            If rowRelatorio("Descrição").ToString = "Faturamento Por Forma de Recebimento" Then

            End If

            If rowRelatorio("Descrição").ToString = "Faturamento Listagem" Then
            End If

            ' Only this first call passes True in the third argument, as the first column call for
            ' each grid does in CriaEstruturaGrid.
            CriaColunaGridGeral(grdViewContas, grdControlContas, True, "numero_fechamento",
                                DevExpress.Utils.FormatType.Numeric, False, True, "", False, desmarcaFechamento, True, False, "",
                                True, 0, False, True, False, True, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Nº Fechamento", DevExpress.Data.SummaryItemType.Sum, False)

            ' The descricao field is what MontaGrafico totals by and what the payment-form report
            ' groups on first; the last text argument is the header caption.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "descricao",
                                DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Forma Recebimento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "tipo",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaprestacao, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Espécie Recebimento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "data_base",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaprestacao, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Dt.Emissão", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "data_vencimento",
                               DevExpress.Utils.FormatType.None, False, True, "", False, desmarcavencimento, True, False, "",
                               True, 0, True, False, False, False, True, True, False, False, False, False,
                               True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                               "Dt.Vencimento", DevExpress.Data.SummaryItemType.Sum, False)

            ' Ano and mes share the desmarcarano flag; the Ano/Mês report groups by both, year
            ' above month.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Ano",
                                DevExpress.Utils.FormatType.Numeric, False, True, "", False, desmarcarano, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "mes",
                               DevExpress.Utils.FormatType.Numeric, False, True, "", False, desmarcarano, True, False, "",
                               True, 0, True, False, False, False, True, True, False, False, False, False,
                               True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                               "Mês", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "numero_caixa",
                                DevExpress.Utils.FormatType.Numeric, False, True, "", False, desmarcaCaixa, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Nº Caixa", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "periodo",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaperiodo, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Período", DevExpress.Data.SummaryItemType.Sum, False)

            ' Plano1 to Plano4 share desmarcaplano; the cost centre report nests them in this
            ' order as group levels.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano1",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaplano, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano2",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaplano, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano3",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaplano, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Plano4",
                                DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaplano, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Money columns use the "{0:c2}" pattern, which formats as currency with two decimals
            ' in the current culture.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Valor Bruto",
                                DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, desmarcaCortesia, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Desconto",
                                DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, desmarcaCortesia, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "acrescimo",
                            DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, desmarcaCortesia, True, False, "",
                            True, 0, True, False, False, False, True, True, False, False, False, False,
                            True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                            "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False)

            ' Unlike the other money columns, liquido always receives True in the flag position,
            ' regardless of report or sector.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "liquido",
                                DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Liquido", DevExpress.Data.SummaryItemType.Sum, False)

            ' Empresa always receives False; it becomes the top group level only when several
            ' companies are ticked and separation is chosen.
            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "Empresa",
                                DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "",
                                True, 0, True, False, False, False, True, True, False, False, False, False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, False, "modulo",
                            DevExpress.Utils.FormatType.None, False, True, "", False, desmarcaModulo, True, False, "",
                            True, 0, True, False, False, False, True, True, False, False, False, False,
                            True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                            "Módulo", DevExpress.Data.SummaryItemType.Sum, False)

            ' Fonts are applied after all columns exist; GerarRelatorio calls CarregaFonteGrid
            ' right after binding data, so this bold font is only in place until that call.
            grdViewContas.Appearance.HeaderPanel.Font = fonteGrid
            grdViewContas.Appearance.Row.Font = fonteGrid
            grdViewContas.Appearance.FooterPanel.Font = fonteGrid
            grdViewContas.Appearance.GroupFooter.Font = fonteGrid
            grdViewContas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the selected report end to end. Order matters: filters are copied, companies are read,
    ''' columns are rebuilt, data is bound, the chart is drawn, then grouping and any saved layout
    ''' are applied. The inner Try reports a failure in a message and restores the form; the outer
    ''' Try logs anything else.
    ''' </summary>
    Public Sub GerarRelatorio()

        Try
            txtTitulo.Focus()

            ' IsDate is False for an empty or non-date value, so a cleared date stops the run
            ' before any work or form disabling.
            If Not IsDate(dtpinicial.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If Not IsDate(dtpfinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Without a focused report row nothing is generated.
            If grdViewRelatorios.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(row) Then Exit Sub

            ' The form is disabled while generating; the form's KeyDown handler ignores keys while
            ' disabled, and both exits of the inner Try enable it again.
            Me.Enabled = False


            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            If IsNothing(relatorio) Then relatorio = New cls_rpt_financeiro_faturamento

            ' The progress bar counts three steps; step 1 is shown here and step 3 after the data
            ' is bound.
            utilitarios.BarraProgressoInicializa(Me)

            relatorio.Filtro.DataInicial = dtpinicial.EditValue
            relatorio.Filtro.DataFinal = dtpfinal.EditValue
            relatorio.Filtro.Utilitarios = utilitarios
            ' The company grid view itself is handed to the filter rather than a list of ids.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas

            ' Index 0 selects the PDV sector; any other index selects CONCILIADO.
            If optSetorFaturamento.SelectedIndex = 0 Then
                relatorio.Filtro.SetorVendaFinanceiro = SetorVendaFinanceiro.PDV
            Else
                relatorio.Filtro.SetorVendaFinanceiro = SetorVendaFinanceiro.CONCILIADO
            End If
            ' OcultaOpcaoForm unchecks the option that does not apply to the chosen sector, so at
            ' most the relevant one reaches the filter as True.
            relatorio.Filtro.ExibirCortesia = chkExibirCortesia.Checked
            relatorio.Filtro.ExibirDadosAnteriores = chk_ExibirAcumulado.Checked

            Try
                utilitarios.BarraProgressoEditaValor(3, 1, "Criando Estrutura")
                ' The ticked companies are loaded into utilitarios before its store id is copied
                ' to the report object on the next line.
                utilitarios.CarregaEmpresasSelecionadas(grdViewEmpresas)
                relatorio.IdlojaCadastro = utilitarios.IdlojaCadastro

                'cria estrutura do relatorio selecionado
                CriaEstruturaRelatorioSelecionado()

                ' The report object's result table becomes the grid's data source.
                grdControlContas.DataSource = relatorio.GerarRelatorio()
                utilitarios.CarregaFonteGrid(grdViewContas)
                utilitarios.BarraProgressoEditaValor(3, 3, "Agrupando dados aguarde...")
                ' MontaGrafico reads the result grid's rows, so it must follow the binding; it
                ' also runs before the grouping below is applied.
                MontaGrafico()


                ' Counts ticked companies by the "1" text of the Check cell; for example ticks
                ' "1", "0", "1" give empresas = 2, which allows a company grouping level.
                Dim empresas, ll, lj As Integer
                empresas = 0
                For ll = 0 To grdViewEmpresas.RowCount - 1
                    If grdViewEmpresas.GetRowCellValue(ll, "Check").ToString = "1" Then
                        empresas = empresas + 1
                    End If
                Next

                ' The group panel stays hidden unless one of the grouped reports below matches.
                grdViewContas.OptionsView.ShowGroupPanel = False
                ' Each report block follows the same rule: with more than one ticked company and
                ' separation checked, Empresa is level 0 and the report's keys follow from level
                ' 1; otherwise the keys start at level 0.
                If row("Descrição").ToString = "Faturamento Por Módulo" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("modulo").GroupIndex = 1


                    Else
                        grdViewContas.Columns("modulo").GroupIndex = 0
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                If row("Descrição").ToString = "Faturamento Por Data" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("data_base").GroupIndex = 1
                    Else
                        grdViewContas.Columns("data_base").GroupIndex = 0
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                If row("Descrição").ToString = "Faturamento Por Nº de Caixa" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("numero_caixa").GroupIndex = 1
                    Else
                        grdViewContas.Columns("numero_caixa").GroupIndex = 0
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                ' Year and month form two nested levels; with companies separated they become
                ' levels 1 and 2 under Empresa.
                If row("Descrição").ToString = "Faturamento Por Ano/Mês" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("Ano").GroupIndex = 1
                        grdViewContas.Columns("mes").GroupIndex = 2
                    Else
                        grdViewContas.Columns("Ano").GroupIndex = 0
                        grdViewContas.Columns("mes").GroupIndex = 1
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If


                If row("Descrição").ToString = "Faturamento Por Nº de Fechamento" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("numero_fechamento").GroupIndex = 1
                    Else
                        grdViewContas.Columns("numero_fechamento").GroupIndex = 0
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                If row("Descrição").ToString = "Faturamento Por Período" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("periodo").GroupIndex = 1
                    Else
                        grdViewContas.Columns("periodo").GroupIndex = 0
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If


                ' Example: two ticked companies with separation give Empresa at 0 and Plano1 to
                ' Plano4 at 1 to 4, five levels in all.
                If row("Descrição").ToString = "Faturamento Por Centro de Custo" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("Plano1").GroupIndex = 1
                        grdViewContas.Columns("Plano2").GroupIndex = 2
                        grdViewContas.Columns("Plano3").GroupIndex = 3
                        grdViewContas.Columns("Plano4").GroupIndex = 4
                    Else
                        grdViewContas.Columns("Plano1").GroupIndex = 0
                        grdViewContas.Columns("Plano2").GroupIndex = 1
                        grdViewContas.Columns("Plano3").GroupIndex = 2
                        grdViewContas.Columns("Plano4").GroupIndex = 3

                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If

                ' Payment form groups by descricao and then by tipo under it.
                If row("Descrição").ToString = "Faturamento Por Forma de Recebimento" Then
                    If empresas > 1 And chk_SepararEmpresas.Checked = True Then
                        grdViewContas.Columns("Empresa").GroupIndex = 0
                        grdViewContas.Columns("descricao").GroupIndex = 1
                        grdViewContas.Columns("tipo").GroupIndex = 2
                    Else
                        grdViewContas.Columns("descricao").GroupIndex = 0
                        grdViewContas.Columns("tipo").GroupIndex = 1
                    End If
                    grdViewContas.OptionsView.ShowGroupPanel = True
                End If


                ' A saved report reloads its stored grid layout after the default grouping, so the
                ' stored layout is applied last.
                If row("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = GwDllEstoque.mdllicenca.Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.FATURAMENTO_RELATORIO, row("Descrição").ToString, grdViewContas)
                End If

                ' Collapses the filter pane so the result grid gets the space once data is shown.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                grdViewContas.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

                ' Expands every group level except the deepest; with GroupCount 2 only level 0 is
                ' expanded, so the inner groups stay collapsed with their footers visible, and
                ' with 0 or 1 levels nothing is expanded.
                For zx = 0 To grdViewContas.GroupCount - 2
                    grdViewContas.ExpandGroupLevel(zx)
                Next

                utilitarios.BarraProgressoFecha()
                ' After each run the title is empty, so saving needs a new title or a click on a
                ' saved report to refill it.
                txtTitulo.Text = "" 'limpa o nome do favorito

            Catch ex As Exception

                'reabilta o form e libera o espaço de memoria
                '=========================================================
                Me.Enabled = True
                ' On failure the progress bar is closed and both helpers are released before the
                ' message; the Exit Sub skips the normal cleanup below.
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing : utilitarios = Nothing
                '=========================================================

                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            'reabilta o form e libera o espaço de memoria
            '=========================================================
            Me.Enabled = True
            ' The normal path ends by enabling the form and releasing both helpers.
            relatorio = Nothing : utilitarios = Nothing
            '=========================================================

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the current result grid as a favorite under the typed title for the licensed store. A
    ''' blank or whitespace-only title is rejected; on a save error the message is shown and the
    ''' list is not refreshed; on success the list is reloaded so the new favorite appears.
    ''' </summary>
    Public Sub SalvaRelatorio()

        Try

            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            utilitarios.IdlojaCadastro = GwDllEstoque.mdllicenca.Idloja
            Try
                ' The grid view is passed so its current layout is what gets stored under the
                ' title.
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.FATURAMENTO_RELATORIO, txtTitulo.Text, grdViewContas, "")
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            utilitarios = Nothing

            ' CarregaRelatorios uses its own report instance, so releasing utilitarios first does
            ' not affect it.
            CarregaRelatorios()
            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' On a click in the report list, copies the name of a saved ("Manual") report into the title
    ''' so saving again uses the same name; selecting a built-in report clears the title.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()

        Try
            If grdViewRelatorios.RowCount > 0 Then
                Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow
                If Not IsNothing(row) Then

                    If row("Status").ToString = "Manual" Then
                        txtTitulo.Text = row("Descrição").ToString
                    Else
                        txtTitulo.Text = ""
                    End If

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favorite by its description after confirmation; only "Manual" rows can
    ''' be deleted, so built-in reports ignore the Delete key.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()

        Try

            If grdViewRelatorios.RowCount > 0 Then
                Dim row As DataRow = grdViewRelatorios.GetFocusedDataRow
                If Not IsNothing(row) Then

                    If row("Status").ToString = "Manual" Then
                        ' DefaultButton2 makes No the default answer, so pressing Enter on the
                        ' prompt cancels the delete.
                        If MsgBox("Você confirma a exclusão deste relatório?", vbYesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                            utilitarios.IdlojaCadastro = GwDllEstoque.mdllicenca.Idloja
                            Try
                                ' The list is reloaded only after a successful delete; an error
                                ' shows a message and leaves the list as it was.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.FATURAMENTO_RELATORIO, row("Descrição").ToString)
                                CarregaRelatorios()
                                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                                utilitarios = Nothing
                            Catch ex As Exception
                                utilitarios = Nothing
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
    ''' Totals the liquido values of the result grid's rows by payment form (descricao) and draws
    ''' one bar per payment form, smallest total first. Errors anywhere are swallowed, so a failure
    ''' leaves the chart as far as it got.
    ''' </summary>
    Public Sub MontaGrafico()

        Dim dt, ds As DataTable
        Dim s As DataView
        Dim r As DataRow
        Dim dst As DataTable
        Try

            Dim NewSeries1 As Series
            Dim NewSeriesEntrada As Series
            Dim NewSeriesSaldo As Series
            Dim listado As Boolean
            dt = New DataTable
            ds = New DataTable
            listado = False

            ' Without a focused report row the chart is left unchanged.
            r = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(r) = True Then Exit Sub

            ' Work table for the totals: one row per distinct payment form, with its running total
            ' as a Double.
            dt.Columns.Add("Forma Recebimento", GetType(String))
            dt.Columns.Add("Liquido", GetType(Double))

            ds = grdControlContas.DataSource

            ' For each grid row a linear search looks for an existing total with the same text;
            ' for example rows Dinheiro 10, Cartão 5 and Dinheiro 2.5 give Dinheiro 12.5 and
            ' Cartão 5.
            For i As Integer = 0 To grdViewContas.RowCount - 1

                listado = False
                For k As Integer = 0 To dt.Rows.Count - 1

                    ' An error in one comparison is ignored and the search moves on to the next
                    ' total.
                    Try
                        If dt.Rows(k)("Forma Recebimento").ToString = grdViewContas.GetRowCellValue(i, "descricao").ToString Then
                            dt.Rows(k)("Liquido") = CDbl(dt.Rows(k)("Liquido")) + CDbl(grdViewContas.GetRowCellValue(i, "liquido").ToString)
                            listado = True
                            Exit For
                        End If
                    Catch ex As Exception

                    End Try

                Next
                If listado = False Then
                    ' A payment form not found yet starts a new total; liquido is passed as text
                    ' and the DataTable converts it for the Double column.
                    dt.Rows.Add(grdViewContas.GetRowCellValue(i, "descricao").ToString, grdViewContas.GetRowCellValue(i, "liquido").ToString)
                End If

            Next

            ' Sorting through a DataView and copying with ToTable gives the totals in ascending
            ' order; the example above yields Cartão 5 then Dinheiro 12.5.
            s = New DataView(dt)
            s.Sort = " Liquido ASC"
            dst = s.ToTable()

            NewSeries1 = New Series("Forma Recebimento", ViewType.Bar)

            '//////////////////////criando series/////////////////
            NewSeries1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            NewSeriesEntrada = New Series("Saída", ViewType.StackedBar)
            NewSeriesSaldo = New Series("Saldo", ViewType.StackedBar)
            ' Clearing first makes each generation replace the previous chart instead of adding to
            ' it.
            chcGrafico.Series.Clear()
            For i As Integer = 0 To dst.Rows.Count - 1

                ' Each total becomes its own single-point bar series, with the payment form as
                ' argument and the total as value.
                NewSeries1 = New Series("Forma Recebimento", ViewType.Bar)

                NewSeries1.Points.Add(New DevExpress.XtraCharts.SeriesPoint(dst.Rows(i)("Forma Recebimento").ToString, dst.Rows(i)("Liquido").ToString))
                NewSeries1.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                chcGrafico.Series.Add(NewSeries1)
                NewSeries1 = Nothing
            Next

            ' The legend is hidden because every series has the same name.
            chcGrafico.Legend.Visible = False
            dt = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prints the result grid with a header built from the report description and the period.
    ''' Without a chart the sector label is added under the description; with a chart the chart
    ''' control is passed as well. Nothing is printed when the grid is empty or no report is
    ''' focused.
    ''' </summary>
    Public Sub ImprimirRelatorio(ByVal imprimirGrafico As Boolean)

        Try
            If grdViewContas.RowCount <= 0 Then Exit Sub

            Dim fonteGrid As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 8, System.Drawing.FontStyle.Regular)
            ' Groups print as they are expanded on screen, white backgrounds are set for group and
            ' footer areas, and detail rows are printed.
            grdViewContas.OptionsPrint.ExpandAllGroups = False
            grdViewContas.OptionsPrint.PrintDetails = True
            grdViewContas.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewContas.AppearancePrint.GroupRow.BackColor = Color.White
            grdViewContas.AppearancePrint.FooterPanel.BackColor = Color.White

            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            ' The stored font for this sector is reapplied before printing.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.FINANCEIRO_FATURAMENTO
            utilitarios.CarregaFonteGrid(grdViewContas)

            Dim rowRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then Exit Sub

            Dim setor As String
            ' Index 0 prints the PDV sector label; any other index prints the financial one.
            setor = IIf(optSetorFaturamento.SelectedIndex = 0, "Setor Faturamento (Pdv)", "Setor Faturamento (Financeiro)")

            If imprimirGrafico = False Then
                ' The period text joins the raw date values with " à ", so their format follows
                ' the editors' values converted to text.
                FormataImpressaoRelatorio(grdControlContas, rowRelatorio("Descrição").ToString & vbNewLine & setor,
                                          "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue, False, "", grdViewEmpresas,
                                          Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(grdControlContas, rowRelatorio("Descrição").ToString,
                                          "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue, False, "", grdViewEmpresas, chcGrafico,
                                          Nothing, False, 100, 40, 0, 0)
            End If

            utilitarios = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form; used by the Escape key and the back button.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the chart's layout item: Always becomes Never and any other state becomes Always.
    ''' </summary>
    Public Sub ocultarGrafico()
        Try

            If LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the sector options consistent: the first sector disables and unchecks the courtesy
    ''' option and enables accumulated data; any other sector enables courtesy and disables and
    ''' unchecks accumulated data. Unchecking matters because GerarRelatorio reads both check boxes
    ''' regardless of whether they are enabled.
    ''' </summary>
    Public Sub OcultaOpcaoForm()
        Try
            If optSetorFaturamento.SelectedIndex = 0 Then
                chkExibirCortesia.Checked = False
                chkExibirCortesia.Enabled = False
                chk_ExibirAcumulado.Enabled = True
            Else
                chkExibirCortesia.Enabled = True
                chk_ExibirAcumulado.Checked = False
                chk_ExibirAcumulado.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shows the font dialog modally for this sector and, once it closes, reapplies the stored font
    ''' to the result grid.
    ''' </summary>
    Public Sub SelecionaFonteGrid()
        Try
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.FINANCEIRO_FATURAMENTO
            formFontGrid.ShowDialog()
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            utilitarios.CarregaFonteGrid(grdViewContas)
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


#End Region

#Region "Eventos"

    ''' <summary>
    ''' F5 generates and Escape closes; both are ignored while GerarRelatorio has the form disabled.
    ''' </summary>
    Private Sub frm_relatorio_fatconciliado_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then Exit Sub
        If e.KeyCode = Keys.F5 Then GerarRelatorio()
        If e.KeyCode = Keys.Escape Then VoltaTela()

    End Sub

    ''' <summary>
    ''' Order matters: columns exist before data is bound, the result columns are built for the
    ''' report focused after loading, NovoForm then sets the sector to its first option, and
    ''' OcultaOpcaoForm runs last to match the check boxes to it.
    ''' </summary>
    Private Sub frm_relatorio_fatconciliado_Load(sender As Object, e As EventArgs) Handles Me.Load
        CriaEstruturaGrid()
        CarregaEmpresas()
        CarregaRelatorios()
        CriaEstruturaRelatorioSelecionado()
        NovoForm()
        OcultaOpcaoForm()
    End Sub

    Private Sub btnGerarRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarRelatorio.ItemClick
        GerarRelatorio()
    End Sub

    Private Sub btnSalvaRelatorio_Click(sender As Object, e As EventArgs) Handles btnSalvaRelatorio.Click
        SalvaRelatorio()
    End Sub

    ''' <summary>
    ''' A click in the report list fills or clears the title from the focused report.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As Object, e As EventArgs) Handles grdControlRelatorios.Click
        CarregaRelatorioSelecionado()
    End Sub

    ''' <summary>
    ''' Enter runs the focused report and Delete removes it if it is a saved favorite.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then GerarRelatorio()
        If e.KeyCode = Keys.Delete Then ExcluiRelatorioFavorito()
    End Sub

    ''' <summary>
    ''' Enter in the title box saves the current grid under that title.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then SalvaRelatorio()
    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick
        ImprimirRelatorio(False)
    End Sub

    ''' <summary>
    ''' A double click on a report runs it, like Enter and F5.
    ''' </summary>
    Private Sub grdViewRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdViewRelatorios.DoubleClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' Paints saved ("Manual") reports dark green with white text; negative row handles, which are
    ''' not data rows, are skipped, and errors leave the default style.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle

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

    Private Sub btnImprimirComGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirComGrafico.ItemClick
        ImprimirRelatorio(True)
    End Sub

    ''' <summary>
    ''' Expands every group, including the deepest level that GerarRelatorio leaves collapsed.
    ''' </summary>
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewContas.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewContas.CollapseAllGroups()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Opens the column chooser and shows the group panel so the user can change columns and
    ''' grouping before saving the layout as a favorite.
    ''' </summary>
    Private Sub btnCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        grdViewContas.ColumnsCustomization()
        grdViewContas.OptionsView.ShowGroupPanel = True
    End Sub

    Private Sub btncOcultarGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btncOcultarGrafico.ItemClick
        ocultarGrafico()
    End Sub

    ''' <summary>
    ''' Chart labels are prefixed with "R$ " and formatted with two decimals; if formatting fails
    ''' the label keeps its original text.
    ''' </summary>
    Private Sub chcGrafico_CustomDrawSeriesPoint(sender As Object, e As CustomDrawSeriesPointEventArgs) Handles chcGrafico.CustomDrawSeriesPoint
        Try
            e.LabelText = "R$ " & FormataMoedaBrasil2CasasDecimais(e.LabelText)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any sector change re-applies the option rules of OcultaOpcaoForm.
    ''' </summary>
    Private Sub optSetorFaturamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optSetorFaturamento.SelectedIndexChanged
        OcultaOpcaoForm()
    End Sub

    Private Sub btnFontGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFontGrid.ItemClick
        SelecionaFonteGrid()
    End Sub
#End Region


End Class
