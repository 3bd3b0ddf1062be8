' Builds a product-registration report screen: the user picks a report type or a saved favourite
' from one grid, ticks companies in a second grid, then generates, groups, prints or saves the
' result shown in a third grid. On load the form builds the two selector grids, fills them, and
' prepares product columns for whichever report row is focused. GerarRelatorio copies the chosen
' options into the report object's Filtro, rebuilds the product columns, binds the returned data
' and applies grouping by report type and by how many companies are ticked. Favourites are rows
' whose Status is "Manual"; saving, loading and deleting them go through cls_utilitarios keyed by
' the RELATORIO_CADASTRO_PRODUTO sector. Both helper objects are created on demand and set to
' Nothing after use, so each method that needs one checks IsNothing first.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_relatorio_cadProdutosVenda
    ''' <summary>
    ''' Created here, but GerarRelatorio and CarregaRelatorios set it to Nothing when they finish,
    ''' so every later use must go through the IsNothing check that rebuilds it.
    ''' </summary>
    Dim relatorio As New cls_relatorio_cadProdutosVenda
    ''' <summary>
    ''' Same lifecycle as relatorio: released after each load, save, delete or generate and
    ''' recreated on demand by the IsNothing checks.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Opens the filter navigation pane on entry; GerarRelatorio collapses it again after a
    ''' successful run so the result grid gets the space.
    ''' </summary>
    Public Sub NovoForm()
        Try

            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the columns of the report-selector grid and the company-selector grid. It must run
    ''' before CarregaRelatorios, which sorts by the "Status" column by name and would fail if that
    ''' column did not exist yet.
    ''' </summary>
    Public Sub CriaEstruturaGrid()
        Try
            Dim fontNegrito As System.Drawing.Font
            Dim CriaCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' One 8pt bold font based on the grid's current row font family is shared by the
            ' headers, rows and footers of both selector grids.
            fontNegrito = New System.Drawing.Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' Only the first call for each view passes True in the third argument; the following
            ' calls for the same view pass False.
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)

          
            grdViewRelatorios.Appearance.HeaderPanel.Font = fontNegrito
            grdViewRelatorios.Appearance.Row.Font = fontNegrito
            grdViewRelatorios.Appearance.FooterPanel.Font = fontNegrito
            grdViewRelatorios.Appearance.GroupFooter.Font = fontNegrito



            ' At this point no data is bound yet, so the fit is based on headers only;
            ' CarregaRelatorios and CarregaEmpresas fit the columns again after binding.
            grdViewRelatorios.BestFitColumns()

            CriaCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

            ' The checkbox stores strings "1" and "0", which is why every place that counts ticked
            ' companies compares the cell's ToString with "1".
            CriaCheck.ValueChecked = "1"
            CriaCheck.ValueUnchecked = "0"
            CriaCheck.ValueGrayed = ""

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            ' The editor is attached by position 0, so "Check" has to remain the first column
            ' created on the company view for this to land on the right column.
            CType(grdViewEmpresas, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).ColumnEdit = CriaCheck
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)


            grdViewEmpresas.Appearance.HeaderPanel.Font = fontNegrito
            grdViewEmpresas.Appearance.Row.Font = fontNegrito
            grdViewEmpresas.Appearance.FooterPanel.Font = fontNegrito
            grdViewEmpresas.Appearance.GroupFooter.Font = fontNegrito

            grdViewEmpresas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the list of available reports and saved favourites for the current idloja to the
    ''' selector grid. SalvaRelatorio and ExcluiRelatorioFavorito call it again so the list reflects
    ''' the change.
    ''' </summary>
    Public Sub CarregaRelatorios()
        Try
            If IsNothing(relatorio) Then
                relatorio = New cls_relatorio_cadProdutosVenda
            End If
            ' The store id has to be set on the filter before RelatoriosDisponiveis is read, since
            ' that property is read from the same object right after.
            relatorio.Filtro.IdLojaCadastro = idloja

            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis
            ' Sorts descending on Status so rows with the same status sit together; RowCellStyle
            ' separately paints the "Manual" ones green.
            CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

            grdViewRelatorios.BestFitColumns()
            ' The grid keeps the bound data source; only the report object is released here.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the company grid whose "Check" column decides, in CriaEstruturaRelatorioSelecionado
    ''' and GerarRelatorio, whether an "Empresa" column and company grouping are used.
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
    ''' Creates the product-grid columns for the focused report. Which columns get the option flags
    ''' depends on the report command, the fiscal-data, deleted-products and operator checkboxes,
    ''' and how many companies are ticked. GerarRelatorio calls it before binding data so the
    ''' columns exist when the data arrives and when grouping is applied by column name.
    ''' </summary>
    Public Sub CriaEstruturaRelatorioSelecionado()

        Try

            ' With no report rows or no focused data row there is no command to base columns on,
            ' so nothing is built; on load this leaves the product grid without columns.
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow

            If IsNothing(Row) Then
                Exit Sub
            End If

            Dim comando As String = Row("Comando").ToString

            Dim fontNegrito As System.Drawing.Font
            fontNegrito = New System.Drawing.Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' Defaults: no fiscal columns, no purchase-price columns, no company column, and the
            ' deleted-products flag starts True.
            Dim exibirDadosFiscais As Boolean = False
            Dim exibirPrecosdeCompra As Boolean = False
            Dim exibirEmpresa As Boolean = False
            Dim QtdeEmpresas As Integer = 0
            Dim exibirProdutosExcluidos As Boolean = True
            Dim exibirOperador As Boolean = chkExibirOperador.Checked

            If chkExibirDadosFiscais.Checked = True Then
                exibirDadosFiscais = True
            End If

            ' The flag is inverted relative to the checkbox: ticking chkExcluidos makes
            ' exibirProdutosExcluidos False, and that value is then passed to the "Código" column
            ' call.
            If chkExcluidos.Checked = True Then
                exibirProdutosExcluidos = False
            End If

            Select Case comando
                Case "Produto de Venda por Grupo e SubGrupo"

                    exibirPrecosdeCompra = False

                Case "Produto de Venda Listagem"

                    exibirPrecosdeCompra = False

                Case "Insumos por Grupo e SubGrupo"

                    exibirPrecosdeCompra = True

                Case "Insumos Listagem"

                    exibirPrecosdeCompra = True

                Case "Todos por Grupo e SubGrupo"

                    exibirPrecosdeCompra = True

                Case "Todos Listagem"

                    exibirPrecosdeCompra = True
            End Select

            ' Counts ticked companies by reading each row's "Check" cell as text; for example,
            ' three rows holding "1", "0" and "1" give QtdeEmpresas = 2.
            For ii As Integer = 0 To grdViewEmpresas.RowCount - 1

                If grdViewEmpresas.GetRowCellValue(ii, "Check").ToString = "1" Then
                    QtdeEmpresas += 1
                End If

            Next


            ' The company flag is set only when more than one company is ticked; with exactly one,
            ' every row would show the same company.
            If QtdeEmpresas > 1 Then
                exibirEmpresa = True
            End If

            ' Every column here is created the same way except for the formatting string and the
            ' flag computed above, which goes in the same argument slot where Descrição, Grupo and
            ' SubGrupo pass True.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, exibirProdutosExcluidos, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            ' Operador and Data both follow the single chkExibirOperador checkbox.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, exibirOperador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, exibirOperador, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Local Impressão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            ' Values are formatted as currency with two decimals; Fator below uses three decimals
            ' and Aliquota a percentage with two.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Preço de Compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, exibirPrecosdeCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und Compra", DevExpress.Utils.FormatType.None, False, True, "", False, exibirPrecosdeCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, exibirPrecosdeCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            ' The Empresa column uses the company-count flag; GerarRelatorio groups by this column
            ' by name when more than one company is ticked, so it must be created on every run.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, exibirEmpresa, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)


            '********dados fiscais
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Tributo", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            ' All fiscal columns from Tributo to Grupo Nfe share exibirDadosFiscais, so
            ' chkExibirDadosFiscais switches the whole block at once.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Aliquota", DevExpress.Utils.FormatType.Numeric, False, True, "{0:p2}", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Iat", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Iptt", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo Nfce/Sat", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Origem da Mercadoria", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Ncm", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código Iss Federal", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Código Iss Municipal", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Ean", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cfop Dentro", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Cfop Fora", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo Nfe", DevExpress.Utils.FormatType.None, False, True, "", False, exibirDadosFiscais, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.None, False)

            grdViewProdutos.Appearance.HeaderPanel.Font = fontNegrito
            grdViewProdutos.Appearance.Row.Font = fontNegrito
            grdViewProdutos.Appearance.FooterPanel.Font = fontNegrito
            grdViewProdutos.Appearance.GroupFooter.Font = fontNegrito


            ' Fitting happens before data is bound here; GerarRelatorio fits again after binding
            ' and grouping.
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the focused report: fills the filter, rebuilds columns, binds data, applies grouping,
    ''' overlays a saved layout for favourites and collapses the filter pane. Triggered by F5, the
    ''' Gerar button, Enter on the report grid and double-clicking it.
    ''' </summary>
    Public Sub GerarRelatorio()
        Try
            ' Moves focus to the title box before any grid values are read.
            txtTitulo.Focus()

            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow
            Dim QtdeEmpresas As Integer = 0
            Dim ii As Integer

            If IsNothing(Row) Then
                Exit Sub
            End If
            ' Disabling the form blocks re-entry while the report runs; the form KeyDown handler
            ' also returns early while Enabled is False.
            Me.Enabled = False

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            If IsNothing(relatorio) Then
                relatorio = New cls_relatorio_cadProdutosVenda
            End If

            ' The progress bar opened here is closed on both the success path and the inner error
            ' path below.
            utilitarios.BarraProgressoInicializa(Me)

           
            relatorio.Filtro.Utilitarios = utilitarios
            ' Passes the company grid view itself, not a copy of the ticked ids, so the report
            ' reads the ticked companies straight from the view.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas
            ' The report type travels as the literal Comando text, the same strings matched in the
            ' Select Case blocks of this form.
            relatorio.Filtro.ComandoAgrupamento = Row("Comando").ToString
            relatorio.Filtro.ExibirDadosFiscais = chkExibirDadosFiscais.Checked
            relatorio.Filtro.ExibirExcluidos = chkExcluidos.Checked

            Try
                ' Columns are rebuilt before binding so the grouping below can find "Empresa",
                ' "Grupo" and "SubGrupo" by name.
                CriaEstruturaRelatorioSelecionado()

                grdControlProdutos.DataSource = relatorio.GerarRelatorio


                ' Hidden by default; only the branches that apply grouping turn the panel back on,
                ' so an ungrouped listing shows no panel.
                grdViewProdutos.OptionsView.ShowGroupPanel = False

                ' Counts the ticked companies again, through the view held by the filter, to
                ' choose the grouping depth.
                For ii = 0 To relatorio.Filtro.EmpresasSelecionadas.RowCount - 1



                    If relatorio.Filtro.EmpresasSelecionadas.GetRowCellValue(ii, "Check").ToString = "1" Then
                        QtdeEmpresas += 1
                    End If

                Next

                ' "…por Grupo e SubGrupo" commands always group by Grupo then SubGrupo, with
                ' Empresa in front when more than one company is ticked. For example, two ticked
                ' companies give Empresa=0, Grupo=1, SubGrupo=2, while one gives Grupo=0,
                ' SubGrupo=1. "…Listagem" commands group only by Empresa, and only with more than
                ' one company.
                Select Case Row("Comando").ToString

                    Case "Produto de Venda por Grupo e SubGrupo"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 1
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 2
                        Else
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 1
                        End If
                        grdViewProdutos.OptionsView.ShowGroupPanel = True


                    Case "Produto de Venda Listagem"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            grdViewProdutos.OptionsView.ShowGroupPanel = True
                        End If

                    Case "Insumos por Grupo e SubGrupo"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 1
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 2
                        Else
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 1
                        End If
                        grdViewProdutos.OptionsView.ShowGroupPanel = True
                    Case "Insumos Listagem"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            grdViewProdutos.OptionsView.ShowGroupPanel = True
                        End If
                    Case "Todos por Grupo e SubGrupo"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 1
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 2
                        Else
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Grupo").GroupIndex = 0
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("SubGrupo").GroupIndex = 1
                        End If
                        grdViewProdutos.OptionsView.ShowGroupPanel = True
                    Case "Todos Listagem"

                        If QtdeEmpresas > 1 Then
                            CType(grdViewProdutos, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("Empresa").GroupIndex = 0
                            grdViewProdutos.OptionsView.ShowGroupPanel = True
                        End If
                End Select

                ' Opens every group created above so rows are visible straight away.
                grdViewProdutos.ExpandAllGroups()

                ' For a saved favourite the stored layout is loaded after the default grouping, so
                ' whatever it applies takes precedence; groups are expanded again afterwards
                ' because the layout may change them.
                If Row("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = idloja
                    ' The favourite is looked up by its Descrição within the product-report
                    ' sector, the same key used when deleting it.
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.RELATORIO_CADASTRO_PRODUTO, Row("Descrição").ToString, grdViewProdutos)
                    grdViewProdutos.ExpandAllGroups()
                End If


                ' Collapses the filter pane only on success; on error it stays open so the user
                ' can adjust options.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                grdViewProdutos.BestFitColumns()
                utilitarios.BarraProgressoFecha()
                Ordenacao()
            Catch ex As Exception
                ' Any error while building or binding restores the form, closes the progress bar,
                ' releases both helpers and shows the message, instead of passing it to the outer
                ' handler that logs through GravaErroGeral.
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()

                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            ' Success path: re-enable input and drop both helpers; the next run recreates them
            ' through the IsNothing checks.
            Me.Enabled = True
            relatorio = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the product grid's current layout as a favourite under the typed title, tied to the
    ''' focused report's command. Triggered by Enter in the title box and by the save button.
    ''' </summary>
    Public Sub SalvaRelatorio()
        Try
            ' A blank or all-space title cancels with a message before anything else is checked.
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If


            Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow

            ' Unlike the other guards, a missing focused row here shows a message to the user.
            If IsNothing(Row) Then
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            utilitarios.IdlojaCadastro = idloja
            Try
                ' Save errors are shown to the user and abort before the list is reloaded and the
                ' title is cleared.
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.RELATORIO_CADASTRO_PRODUTO, txtTitulo.Text, grdViewProdutos, Row("Comando").ToString)
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try


            utilitarios = Nothing
            ' Reloading the list makes the new favourite appear as a "Manual" row.
            CarregaRelatorios()

            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every click in the report grid: empties the product grid, then copies a favourite's
    ''' name into the title box or blanks it for a built-in report.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()
        Try
            ' The product grid is cleared first, so after picking another report the old results
            ' are not shown until GerarRelatorio runs.
            ZeraRelatorio()
            If grdViewRelatorios.RowCount > 0 Then

                Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow

                If Not IsNothing(Row) Then
                    ' Filling the title with the favourite's Descrição means pressing Enter in the
                    ' title box saves again under the same name.
                    If Row("Status").ToString = "Manual" Then
                        txtTitulo.Text = Row("Descrição").ToString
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
    ''' Deletes the focused favourite after confirmation; rows whose Status is not "Manual" are left
    ''' alone without any message. Triggered by Delete on the report grid.
    ''' </summary>
    Public Sub ExcluiRelatorioFavorito()
        Try
            If grdViewRelatorios.RowCount > 0 Then

                Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow

                If Not IsNothing(Row) Then
                    If Row("Status").ToString = "Manual" Then
                        ' DefaultButton2 makes No the default, so pressing Enter on the prompt
                        ' does not delete.
                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            If IsNothing(utilitarios) Then
                                utilitarios = New cls_utilitarios
                            End If
                            utilitarios.IdlojaCadastro = idloja
                            Try
                                ' Deletion is keyed by Descrição, the same text shown in the grid
                                ' and used for loading the layout.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.RELATORIO_CADASTRO_PRODUTO, Row("Descrição").ToString)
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
    Public Sub MontaGrafico()
        Try

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Prints the product grid with a lighter style than on screen. It needs both generated rows
    ''' and a focused report, whose Descrição becomes the printed title. Triggered by F7 and the
    ''' Imprimir button.
    ''' </summary>
    Public Sub ImprimirRelatorio()
        Try
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If

            Dim fontRegular As System.Drawing.Font
            ' An 8pt regular font replaces the on-screen bold one for printed rows, lines and
            ' footers.
            fontRegular = New System.Drawing.Font(grdViewProdutos.Appearance.Row.Font.Name, 8, FontStyle.Regular)
            ' Groups keep their screen state in print instead of all being expanded; footers print
            ' on a white background.
            grdViewProdutos.OptionsPrint.ExpandAllGroups = False
            grdViewProdutos.OptionsPrint.PrintDetails = True
            grdViewProdutos.OptionsPrint.UsePrintStyles = True
            grdViewProdutos.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewProdutos.AppearancePrint.GroupFooter.Font = fontRegular
            grdViewProdutos.AppearancePrint.FooterPanel.Font = fontRegular
            grdViewProdutos.AppearancePrint.Row.Font = fontRegular
            grdViewProdutos.AppearancePrint.Lines.Font = fontRegular
            grdViewProdutos.AppearancePrint.FooterPanel.BackColor = Color.White

            Dim Row As DataRow = CType(grdViewRelatorios, DevExpress.XtraGrid.Views.Base.ColumnView).GetFocusedDataRow
            If IsNothing(Row) Then
                Exit Sub
            End If

            Dim SubTitulo As String = ""

            ' The company view is passed along with the title so the printout receives the company
            ' selection.
            FormataImpressaoRelatorio(grdControlProdutos, Row("Descrição").ToString, "", True, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form; shared by Esc and the Voltar button.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unbinds the product grid; errors here are swallowed.
    ''' </summary>
    Public Sub ZeraRelatorio()
        Try
            grdControlProdutos.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub
    Public Sub Ordenacao()
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the pane is set up first, selector columns must exist before
    ''' CarregaRelatorios sorts by Status, and companies must be loaded before
    ''' CriaEstruturaRelatorioSelecionado counts the ticked ones.
    ''' </summary>
    Private Sub frm_relatorio_cadProdutosVenda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        NovoForm()
        CriaEstruturaGrid()
        CarregaRelatorios()
        CarregaEmpresas()
        CriaEstruturaRelatorioSelecionado()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F5 generates, F7 prints, Esc closes. All are ignored while
    ''' GerarRelatorio has the form disabled.
    ''' </summary>
    Private Sub frm_relatorio_cadProdutosVenda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If

        If e.KeyCode = Keys.F7 Then
            ImprimirRelatorio()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    Private Sub btnGerar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorio()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirRelatorio()
    End Sub

    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewProdutos.ExpandAllGroups()
    End Sub

    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewProdutos.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Opens the column chooser and shows the group panel so the user can drag columns into groups
    ''' before saving the layout as a favourite.
    ''' </summary>
    Private Sub btnCampos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        grdViewProdutos.ColumnsCustomization()
        grdViewProdutos.OptionsView.ShowGroupPanel = True
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' A single click only prepares the title box and clears old results; it does not run the
    ''' report.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles grdControlRelatorios.Click
        CarregaRelatorioSelecionado()
    End Sub

    Private Sub grdControlRelatorios_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub

    ''' <summary>
    ''' Enter runs the focused report and Delete removes it if it is a favourite.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then
            GerarRelatorio()
        End If

        If e.KeyCode = Keys.Delete Then
            ExcluiRelatorioFavorito()
        End If

    End Sub

    ''' <summary>
    ''' Paints saved favourites ("Manual" rows) dark green with white text so they stand out from
    ''' built-in reports.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            ' Negative handles are not data rows, so there is no Status cell to read; any error
            ' while styling is ignored.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            If grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the title box saves the current layout under the typed title, the same as the save
    ''' button.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub

    ''' <summary>
    ''' Same action as Enter in the title box.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        SalvaRelatorio()
    End Sub
End Class
