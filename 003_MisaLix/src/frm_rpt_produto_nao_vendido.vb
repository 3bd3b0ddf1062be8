' Runs a "products not sold" report: the user picks a report variant from a list, ticks companies
' in a checkbox grid and sets a date range, and the product grid is filled and grouped according
' to that variant. On load the form builds the report-list and company grids, fills both, builds
' the product columns for the focused variant and then sets the default dates. GerarRelatorio
' drives the main path. It validates the dates, fills the filter of a cls_rpt_vendas_produtos
' instance, rebuilds the product columns, binds the result and groups by company when more than
' one company is ticked. The relatorio and utilitarios fields are created lazily and set back to
' Nothing after each operation, so each action works on fresh instances.
Imports DevExpress.XtraEditors.Repository

Public Class frm_rpt_produto_nao_vendido
    ''' <summary>
    ''' Created on demand by CarregaRelatorios and GerarRelatorio and reset to Nothing when they
    ''' finish. Inside CriaEstruturaRelatorioSelecionado this name is shadowed by a local String.
    ''' </summary>
    Dim relatorio As cls_rpt_vendas_produtos
    ''' <summary>
    ''' Created on demand by each method that needs it, and cleared at the end of that method on
    ''' both the success and the failure path.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Sets the default filter state. It is the last step of Load, so the grids already exist when
    ''' focus moves to the start date.
    ''' </summary>
    Sub NovoForm()
        Try


            ' Both ends of the range default to today with no time part, so a report run straight
            ' away covers a single day.
            dtpinicial.EditValue = Date.Now.Date
            dtpfinal.EditValue = Date.Now.Date

            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            dtpinicial.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the fixed columns of the report-list grid (Descrição, Status, Comando) and the
    ''' company selection grid (Check, Código, Nome Fantasia). Both use an 8 pt bold version of the
    ''' report-list row font.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            ' Keeps the current row font family and changes only the size and style.
            Dim fonte As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewRelatorios.Appearance.HeaderPanel.Font = fonte
            grdViewRelatorios.Appearance.Row.Font = fonte
            grdViewRelatorios.Appearance.FooterPanel.Font = fonte
            grdViewRelatorios.Appearance.GroupFooter.Font = fonte

            grdViewRelatorios.BestFitColumns()

            ' The check editor stores the strings "1" and "0" rather than Booleans. GerarRelatorio
            ' counts ticked companies by comparing the cell's ToString with "1", so these values
            ' must stay in step with that test.
            Dim ChkEdit As RepositoryItemCheckEdit
            ChkEdit = New RepositoryItemCheckEdit
            ChkEdit.ValueChecked = "1"
            ChkEdit.ValueUnchecked = "0"
            ChkEdit.ValueGrayed = ""

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Columns(0) is the Check column, because it is the first column created on this view.
            grdViewEmpresas.Columns(0).ColumnEdit = ChkEdit
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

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
    ''' Binds the company grid to the data returned by cls_utilitarios, then drops the helper
    ''' instance.
    ''' </summary>
    Sub CarregaEmpresas()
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
    ''' Reloads the list of report variants for the current store and sorts it by Status,
    ''' descending. SalvaRelatorio and ExcluiRelatorioFavorito call it again so the list reflects a
    ''' favourite that was just added or removed.
    ''' </summary>
    Sub CarregaRelatorios()
        Try

            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_vendas_produtos
            End If

            ' The store filter must be set before the list is requested, because the list is built
            ' from relatorio.Filtro.
            relatorio.Filtro.IdLojaCadastro = Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveisProdutosNaoVendidos()

            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the product grid columns for the variant focused in the report list. It returns
    ''' silently if the list is empty or nothing is focused. GerarRelatorio calls it before binding
    ''' data, and Load calls it once after the list is filled.
    ''' </summary>
    Sub CriaEstruturaRelatorioSelecionado()
        Try

            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If

            Dim rowRelatorio As DataRow
            rowRelatorio = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then
                Exit Sub
            End If

            Dim relatorio As String
            ' This local String shadows the relatorio field, so within this method the name refers
            ' to the variant's description, not the report object.
            relatorio = rowRelatorio("Descrição").ToString


            Dim fonte As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            Dim blnexibirGrupo As Boolean = False
            Dim blnMultiMoeda As Boolean = False

            ' "Produtos Não Vendidos por Grupo e SubGrupo" sets blnexibirGrupo. "Produtos Não
            ' Vendidos pelo Centro de Custo" and "Padrão" set blnMultiMoeda. Any other
            ' description, including a saved favourite's title, leaves both False.
            Select Case relatorio
                Case "Produtos Não Vendidos por Grupo e SubGrupo"
                    blnexibirGrupo = True
                Case "Produtos Não Vendidos pelo Centro de Custo", "Padrão"
                    blnMultiMoeda = True
            End Select

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The Grupo and SubGrupo columns get blnexibirGrupo in the argument position where
            ' most other columns pass a literal True.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, blnexibirGrupo, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, blnexibirGrupo, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Plano1 to Plano4 get blnMultiMoeda in that same argument position, so they follow
            ' the Centro de Custo and Padrão variants.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano1", DevExpress.Utils.FormatType.None, False, True, "", False, blnMultiMoeda, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano2", DevExpress.Utils.FormatType.None, False, True, "", False, blnMultiMoeda, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano3", DevExpress.Utils.FormatType.None, False, True, "", False, blnMultiMoeda, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Plano4", DevExpress.Utils.FormatType.None, False, True, "", False, blnMultiMoeda, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Última Venda", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd Dias", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd Vendida", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd Estoque Atual", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Preço de Compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Valor Estoque Atual", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Empresa passes False in that position, unlike the other product columns.
            ' GerarRelatorio still uses this column as the top group level when several companies
            ' are ticked.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Empresa", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewProdutos.Appearance.HeaderPanel.Font = fonte
            grdViewProdutos.Appearance.Row.Font = fonte
            grdViewProdutos.Appearance.FooterPanel.Font = fonte
            grdViewProdutos.Appearance.GroupFooter.Font = fonte

            ' Hides the group panel for the ABC listing. GerarRelatorio then sets ShowGroupPanel
            ' to False for every variant after binding, and re-enables it only for the group and
            ' cost-centre variants.
            If relatorio = "Listagem Abc de Produtos Não Vendidos" Then
                grdViewProdutos.OptionsView.ShowGroupPanel = False
            End If

            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the filter, runs the query and lays out the result. The form is disabled while it
    ''' works. The inner Try re-enables the form, closes the progress bar, clears the helper fields
    ''' and shows the message when the query or layout fails. The outer Try only hands the error to
    ''' GravaErroGeral.
    ''' </summary>
    Sub GerarRelatorio()
        Try

            txtTitulo.Focus()
            ' IsDate rejects a blank or non-date EditValue before CDate is applied further down.
            If Not IsDate(dtpinicial.EditValue) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not IsDate(dtpfinal.EditValue) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If
            Dim rowRelatorio As DataRow
            rowRelatorio = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then
                Exit Sub
            End If
            ' While the form is disabled, the form-level KeyDown handler checks Enabled and
            ' ignores F5 and Escape, so a second run cannot start.
            Me.Enabled = False

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_vendas_produtos
            End If
            Dim Qtd As Integer = 0

            utilitarios.BarraProgressoInicializa(Me)
            relatorio.Filtro.DataInicial = CDate(dtpinicial.EditValue)
            relatorio.Filtro.DataFinal = CDate(dtpfinal.EditValue)
            relatorio.Filtro.Utilitarios = utilitarios
            ' The filter receives the company grid view itself, so the report class reads the
            ' ticked companies from the view rather than from a prepared list.
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas
            ' The hidden-side Comando value of the focused variant is passed as the grouping
            ' command for the query.
            relatorio.Filtro.ComandoAgrupamento = rowRelatorio("Comando").ToString

            Try
                ' The columns are rebuilt before the new DataSource is bound, so the grid layout
                ' matches the variant now focused.
                CriaEstruturaRelatorioSelecionado()
                grdControlProdutos.DataSource = relatorio.GerarRelatorioProdutoNaoVendido


                ' Counts ticked companies. For example, with three companies listed and two
                ' ticked, Qtd ends at 2, and Qtd > 1 makes Empresa the outer group below.
                For i As Integer = 0 To grdViewEmpresas.RowCount - 1
                    If grdViewEmpresas.GetRowCellValue(i, "Check").ToString = "1" Then
                        Qtd = Qtd + 1
                    End If
                Next

                ' Starts with the group panel hidden. Only the two grouped variants below turn it
                ' back on.
                grdViewProdutos.OptionsView.ShowGroupPanel = False

                ' With two or more companies ticked the levels are Empresa, Grupo, SubGrupo (0, 1,
                ' 2). With one or none ticked they are Grupo, SubGrupo (0, 1).
                If rowRelatorio("Descrição").ToString = "Produtos Não Vendidos por Grupo e SubGrupo" Then
                    If Qtd > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Grupo").GroupIndex = 1
                        grdViewProdutos.Columns("SubGrupo").GroupIndex = 2
                    Else
                        grdViewProdutos.Columns("Grupo").GroupIndex = 0
                        grdViewProdutos.Columns("SubGrupo").GroupIndex = 1
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                    ' Expansion is attempted only when grouping exists and there are rows to show.
                    ' And evaluates both sides here, which is harmless because both are plain
                    ' property reads.
                    If grdViewProdutos.GroupCount > 0 And grdViewProdutos.RowCount > 0 Then
                        grdViewProdutos.ExpandGroupLevel(0)
                        grdViewProdutos.ExpandGroupLevel(1)
                    End If

                End If
                ' Cost-centre grouping uses Plano1 to Plano4. Empresa is placed ahead of them at
                ' index 0 only when more than one company is ticked, which shifts every Plano
                ' level down by one.
                If rowRelatorio("Descrição").ToString = "Produtos Não Vendidos pelo Centro de Custo" Then
                    If Qtd > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                        grdViewProdutos.Columns("Plano1").GroupIndex = 1
                        grdViewProdutos.Columns("Plano2").GroupIndex = 2
                        grdViewProdutos.Columns("Plano3").GroupIndex = 3
                        grdViewProdutos.Columns("Plano4").GroupIndex = 4
                    Else
                        grdViewProdutos.Columns("Plano1").GroupIndex = 0
                        grdViewProdutos.Columns("Plano2").GroupIndex = 1
                        grdViewProdutos.Columns("Plano3").GroupIndex = 2
                        grdViewProdutos.Columns("Plano4").GroupIndex = 3
                    End If
                    grdViewProdutos.OptionsView.ShowGroupPanel = True
                    ' Only the first three levels are expanded here. The ExpandAllGroups call
                    ' further down opens the rest.
                    If grdViewProdutos.GroupCount > 0 And grdViewProdutos.RowCount > 0 Then
                        grdViewProdutos.ExpandGroupLevel(0)
                        grdViewProdutos.ExpandGroupLevel(1)
                        grdViewProdutos.ExpandGroupLevel(2)
                    End If

                End If
                ' The ABC listing is grouped only by company, and only when more than one company
                ' is ticked. Otherwise it stays a flat list.
                If rowRelatorio("Descrição").ToString = "Listagem Abc de Produtos Não Vendidos" Then
                    If Qtd > 1 Then
                        grdViewProdutos.Columns("Empresa").GroupIndex = 0
                    End If
                End If

                ' Rows are ordered by Qtd Dias, largest first, applied only when the result has
                ' rows.
                If grdViewProdutos.RowCount > 0 Then
                    grdViewProdutos.Columns("Qtd Dias").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
                End If
                grdViewProdutos.ExpandAllGroups()
                ' A "Manual" row is a saved favourite. Its stored grid layout is loaded by
                ' description over the automatic grouping, and all groups are expanded again
                ' afterwards.
                If rowRelatorio("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.PRODUTOS_NAO_VENDIDOS, rowRelatorio("Descrição").ToString, grdViewProdutos)
                    grdViewProdutos.ExpandAllGroups()
                End If
                ' Collapses the filter pane so the product grid gets the space once the result is
                ' shown.
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed

                grdViewProdutos.BestFitColumns()

                utilitarios.BarraProgressoFecha()


            Catch ex As Exception
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            ' Normal exit: re-enables the form and drops both helpers so the next run creates
            ' fresh ones.
            Me.Enabled = True
            relatorio = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the current product grid layout as a favourite under the typed title, together with
    ''' the Comando of the focused variant. A blank or whitespace-only title cancels the save.
    ''' </summary>
    Sub SalvaRelatorio()
        Try

            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If
            Dim rowRelatorio As DataRow
            rowRelatorio = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            utilitarios.IdlojaCadastro = Idloja
            Try
                ' Saving reuses the focused row's Comando, so the favourite runs the same query as
                ' the variant it was saved from.
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.PRODUTOS_NAO_VENDIDOS, Me.txtTitulo.Text, grdViewProdutos, rowRelatorio("Comando").ToString)
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            utilitarios = Nothing
            ' Reloads the report list so the new favourite appears, then clears the title box.
            CarregaRelatorios()
            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused favourite after a Yes/No prompt that defaults to No. Rows whose Status
    ''' is not "Manual" are left untouched without any message.
    ''' </summary>
    Sub ExcluiRelatorioFavorito()
        Try

            If grdViewRelatorios.RowCount > 0 Then
                Dim rowRelatorio As DataRow
                rowRelatorio = grdViewRelatorios.GetFocusedDataRow

                If Not IsNothing(rowRelatorio) Then
                    If rowRelatorio("Status").ToString = "Manual" Then
                        If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                            If IsNothing(utilitarios) Then
                                utilitarios = New cls_utilitarios
                            End If

                            utilitarios.IdlojaCadastro = Idloja
                            Try
                                ' The favourite is identified by its description within the
                                ' PRODUTOS_NAO_VENDIDOS sector for the current store.
                                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.PRODUTOS_NAO_VENDIDOS, rowRelatorio("Descrição").ToString)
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
    ''' Prints the product grid with 8 pt regular fonts and white footer backgrounds, titled with
    ''' the focused variant's description and the date range. It does nothing if the product grid is
    ''' empty or no variant is focused.
    ''' </summary>
    Sub ImprimirRelatorio()
        Try
            Dim titulo As String
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If
            Dim fonte As New Font(grdViewProdutos.Appearance.Row.Font.Name, 8, FontStyle.Regular)

            ' With ExpandAllGroups off, the printout follows the groups as they are currently
            ' expanded or collapsed on screen.
            grdViewProdutos.OptionsPrint.ExpandAllGroups = False
            grdViewProdutos.OptionsPrint.PrintDetails = True
            grdViewProdutos.OptionsPrint.UsePrintStyles = True
            grdViewProdutos.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewProdutos.AppearancePrint.GroupRow.Font = fonte
            grdViewProdutos.AppearancePrint.GroupFooter.Font = fonte
            grdViewProdutos.AppearancePrint.FooterPanel.Font = fonte
            grdViewProdutos.AppearancePrint.Row.Font = fonte
            grdViewProdutos.AppearancePrint.FooterPanel.BackColor = Color.White
            grdViewProdutos.AppearancePrint.HeaderPanel.Font = fonte
            grdViewProdutos.AppearancePrint.Lines.Font = fonte

            Dim rowRelatorio As DataRow
            rowRelatorio = grdViewRelatorios.GetFocusedDataRow

            If IsNothing(rowRelatorio) Then
                Exit Sub
            End If

            titulo = ""
            ' The period text is built by converting the two EditValue objects to strings
            ' implicitly, so its date format follows that conversion.
            FormataImpressaoRelatorio(grdControlProdutos, rowRelatorio("Descrição").ToString, "Período " & dtpinicial.EditValue & " à " & dtpfinal.EditValue, True, "", grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub VoltarTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' The order matters: both grids need their columns before data is bound, and the report list
    ''' must be filled before the product columns are built from its focused row.
    ''' </summary>
    Private Sub frm_rpt_produto_nao_vendido_Load(sender As Object, e As EventArgs) Handles Me.Load
        CriaEstruturaGrid()
        CarregaEmpresas()
        CarregaRelatorios()
        CriaEstruturaRelatorioSelecionado()
        NovoForm()
    End Sub
    ''' <summary>
    ''' The Enabled check keeps F5 (generate) and Escape (close) from acting while GerarRelatorio
    ''' has the form disabled.
    ''' </summary>
    Private Sub frm_rpt_produto_nao_vendido_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            GerarRelatorio()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If
    End Sub
    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        GerarRelatorio()
    End Sub
    ''' <summary>
    ''' In the report list, Enter runs the focused variant and Delete removes it when it is a saved
    ''' favourite.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRelatorios.KeyDown
        If e.KeyCode = Keys.Enter Then
            GerarRelatorio()
        End If

        If e.KeyCode = Keys.Delete Then
            ExcluiRelatorioFavorito()
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        SalvaRelatorio()
    End Sub
    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRelatorios.DoubleClick
        GerarRelatorio()
    End Sub
    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()
        End If
    End Sub
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirRelatorio()
    End Sub
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewProdutos.ExpandAllGroups()
    End Sub
    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewProdutos.CollapseAllGroups()
    End Sub
    ''' <summary>
    ''' Opens the column chooser and shows the group panel, so the user can add columns and drag
    ''' them into groups before saving a favourite.
    ''' </summary>
    Private Sub btnCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        grdViewProdutos.ColumnsCustomization()
        grdViewProdutos.OptionsView.ShowGroupPanel = True
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltarTela()
    End Sub

    ''' <summary>
    ''' Shows saved favourites (Status "Manual") as white text on dark green. Negative row handles,
    ''' such as group rows, are skipped, and any error while styling is ignored.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle
        Try

            If grdViewRelatorios.RowCount <= 0 Then
                Exit Sub
            End If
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
    ''' Shows products whose Última Venda cell reads "SEM VENDA" as white text on dark red. Group
    ''' rows are skipped and any error while styling is ignored.
    ''' </summary>
    Private Sub grdViewProdutos_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutos.RowCellStyle
        Try
            If grdViewProdutos.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then
                Exit Sub
            End If
            If grdViewProdutos.GetRowCellValue(e.RowHandle, "Última Venda").ToString = "SEM VENDA" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
