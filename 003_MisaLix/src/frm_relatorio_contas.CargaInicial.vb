' Sets up the accounts report form: default filter values, the columns of its three grids, and the
' data for the report list and company selection. The report list and company grids get their
' columns once, then are filled from report and utility objects that are created on demand and
' released right after use. The accounts grid's columns depend on the focused report's Descrição
' and on the situation and financial-sector option groups. The report list therefore needs its
' columns and data before CriaEstruturaRelatorio runs. Every method catches any exception and
' passes it to GravaErroGeral instead of letting it propagate.
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_relatorio_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets both dates to today with no time part, moves each option group to its first entry and
    ''' clears the favourite title. It then expands the filter pane, hides the chart and focuses the
    ''' start date so the user can type there at once.
    ''' </summary>
    Public Sub NovoForm()
        Try
            Me.dtpinicial.EditValue = DateTime.Now.Date
            Me.dtpfinal.EditValue = DateTime.Now.Date

            Me.optDataBase.SelectedIndex = 0
            Me.optSetorFinanceiro.SelectedIndex = 0
            Me.optSituacaoConta.SelectedIndex = 0
            Me.txtTituloFavorito.Text = ""
            Me.nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            ' LayoutVisibility.Never removes the chart item and the space it takes from the
            ' layout, not only the control's drawing.
            Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.dtpinicial.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the accounts grid columns for the report focused in the report list. Visibility
    ''' flags are derived from the option groups and passed to each column in the argument position
    ''' where always-shown columns get a literal True.
    ''' </summary>
    Public Sub CriaEstruturaRelatorio(Optional loadForm As Boolean = False)
        Try
            ' If no report row is focused, reading Descrição below throws before any column is
            ' created, and the catch only logs it.
            Dim dr = grdViewRelatorios.GetFocusedDataRow
            Dim nomeRelatorio As String = dr("Descrição").ToString
            ' Bold 8 pt font in the same family as the report list rows. It is applied to header,
            ' rows, footer and group footer once all columns exist.
            Dim fontTotais As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            'Verifica quais colunas devem aparecer invisíveis
            Dim bVisibleInativo As Boolean = False
            Dim bVisiblePlanos As Boolean = False
            Dim bVisibleExcluido As Boolean = False

            'Grid Principal
            CriaColunaGridGeral(grdViewContas, grdControlContas, True, "Nº Ctrl", DevExpress.Utils.FormatType.Numeric, False, True, , , True, True, , , True, , , True, , , False, , , , , , , , , , DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways)

            ' During form load the party column is always titled Credor. Otherwise sector index 0
            ' gives Devedor and any other index gives Credor, e.g. index 1 gives "Credor". IIf
            ' returns Object, hence the ToString.
            If loadForm = True Then
                CriaColunaGridGeral(grdViewContas, grdControlContas, , "Credor", DevExpress.Utils.FormatType.None, , True, , , True, True, True, , True, , True, , , False)
            Else
                CriaColunaGridGeral(grdViewContas, grdControlContas, , IIf(optSetorFinanceiro.SelectedIndex = 0, "Devedor", "Credor").ToString, DevExpress.Utils.FormatType.None, , True, , , True, True, True, , True, , True, , , False)
            End If

            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Dt.Emissão", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Dt.Vencimento", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Situação", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)

            ' Or evaluates both comparisons. Only index 1 or 4 sets the flag; e.g. index 2 still
            ' creates the three columns below but passes them False.
            If optSituacaoConta.SelectedIndex = 1 Or optSituacaoConta.SelectedIndex = 4 Then 'Contas Pagas / Todas, exibir o Dt.Compensação e dados da caixa
                bVisibleInativo = True
            End If
            ' Dt.Compensação, Banco and Identificação share this single flag, so they are shown or
            ' hidden together.
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Dt.Compensação", DevExpress.Utils.FormatType.None, , True, , , bVisibleInativo, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Banco", DevExpress.Utils.FormatType.None, , True, , , bVisibleInativo, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Identificação", DevExpress.Utils.FormatType.None, , True, , , bVisibleInativo, True, , , True, , True, , , False)

            ' Exact, case-sensitive text match on the report description; any other report, or a
            ' differently spelled title, leaves Plano1 to Plano4 flagged False.
            If nomeRelatorio = "Listagem Agrupado por Centro de Custo" Then
                bVisiblePlanos = True
            End If
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Plano1", DevExpress.Utils.FormatType.None, , True, , , bVisiblePlanos, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Plano2", DevExpress.Utils.FormatType.None, , True, , , bVisiblePlanos, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Plano3", DevExpress.Utils.FormatType.None, , True, , , bVisiblePlanos, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Plano4", DevExpress.Utils.FormatType.None, , True, , , bVisiblePlanos, True, , , True, , True, , , False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Código Barras", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Nº Documento", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)

            ' Index 4 also set the previous flag, so that option shows payment and exclusion
            ' columns together.
            If optSituacaoConta.SelectedIndex = 3 Or optSituacaoConta.SelectedIndex = 4 Then 'Contas Excluídas / Todas, exibir todos os dados referentes a exclusão
                bVisibleExcluido = True
            End If
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Excluído", DevExpress.Utils.FormatType.None, , True, , , bVisibleExcluido, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Data Excluído", DevExpress.Utils.FormatType.None, , True, , , bVisibleExcluido, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Operador Exclusão", DevExpress.Utils.FormatType.None, , True, , , bVisibleExcluido, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Motivo Exclusão", DevExpress.Utils.FormatType.None, , True, , , bVisibleExcluido, True, , , True, , True, , , False)

            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Investimento", DevExpress.Utils.FormatType.None, , True, , , True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Observação", DevExpress.Utils.FormatType.None, , True, , , True, True, True, , True, , True, , , False)

            ' The {0:c2} format shows these numeric values as currency with two decimals in the
            ' current culture.
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Valor Bruto", DevExpress.Utils.FormatType.Numeric, , True, "{0:c2}", True, True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Acréscimo", DevExpress.Utils.FormatType.Numeric, , True, "{0:c2}", True, True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Desconto", DevExpress.Utils.FormatType.Numeric, , True, "{0:c2}", True, True, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Líquido", DevExpress.Utils.FormatType.Numeric, , True, "{0:c2}", True, True, True, , , True, , True, , , False)

            ' These four columns always receive False in the visibility position, whatever filters
            ' are chosen.
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Operador Lançamento", DevExpress.Utils.FormatType.None, , True, , , False, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Razão Social", DevExpress.Utils.FormatType.None, , True, , , False, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Operador Alteração", DevExpress.Utils.FormatType.None, , True, , , False, True, , , True, , True, , , False)
            CriaColunaGridGeral(grdViewContas, grdControlContas, , "Data Lançamento", DevExpress.Utils.FormatType.None, , True, , , False, True, , , True, , True, , , False)

            grdViewContas.Appearance.HeaderPanel.Font = fontTotais
            grdViewContas.Appearance.Row.Font = fontTotais
            grdViewContas.Appearance.FooterPanel.Font = fontTotais
            grdViewContas.Appearance.GroupFooter.Font = fontTotais
            ' Best fit runs after the bold font is set, so column widths fit the text as it will
            ' be drawn.
            grdViewContas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CriaEstruturaGrid()
        Try
            ' Takes the family name from the report list's own row font; later calls get the same
            ' name, since only size and style are replaced.
            Dim fontTotais As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", DevExpress.Utils.FormatType.None, , True, , , True, True, True)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, , "Status", DevExpress.Utils.FormatType.None, , True, , , False, True, True)

            grdViewRelatorios.Appearance.HeaderPanel.Font = fontTotais
            grdViewRelatorios.Appearance.Row.Font = fontTotais
            grdViewRelatorios.Appearance.FooterPanel.Font = fontTotais
            grdViewRelatorios.Appearance.GroupFooter.Font = fontTotais
            grdViewRelatorios.BestFitColumns()

            'Repositório para exibir a coluna de check como Boolean
            Dim repItemCheckBox As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' Maps the text values "1" and "0" to checked and unchecked, and the empty string to
            ' grayed, so the Check column's data can stay as strings.
            repItemCheckBox.ValueChecked = "1"
            repItemCheckBox.ValueUnchecked = "0"
            repItemCheckBox.ValueGrayed = ""

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, , , True, True)

            ' Columns(0) assumes Check is the first column created on grdViewEmpresas; adding a
            ' column before it would attach the checkbox editor to the wrong column.
            grdViewEmpresas.Columns(0).ColumnEdit = repItemCheckBox

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, , "Código", DevExpress.Utils.FormatType.Numeric, , True, , , True, True)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, , "Nome Fantasia", DevExpress.Utils.FormatType.None, , True, , , True, True, True)

            grdViewEmpresas.Appearance.HeaderPanel.Font = fontTotais
            grdViewEmpresas.Appearance.Row.Font = fontTotais
            grdViewEmpresas.Appearance.FooterPanel.Font = fontTotais
            grdViewEmpresas.Appearance.GroupFooter.Font = fontTotais
            grdViewEmpresas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaRelatorios()
        Try
            ' The object is created only when missing. It is set to Nothing at the end, so in
            ' practice each call gets a new instance.
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_financeiro_contas
            End If

            ' The store id must be set on the filter before asking for the available reports.
            relatorio.Filtro.IdLojaCadastro = Idloja

            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis()

            ' Sorts by Status descending after binding. This needs the Status column created by
            ' CriaEstruturaGrid.
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()

            ' Releases the report object; the grid keeps the data source already assigned to it.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Public Sub CarregaEmpresas()
        Try
            ' Same create-use-release pattern as the report list, so each call builds a new
            ' utilities object.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' The returned data fills the Check, Código and Nome Fantasia columns defined in
            ' CriaEstruturaGrid.
            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()

            ' Released after binding; later calls recreate it through the check above.
            utilitarios = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

End Class
