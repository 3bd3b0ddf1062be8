' Sets up a purchases report screen: it resets the date filters, builds the columns of two grids
' (available reports and companies to select), then fills them with data. CriaEstruturaGrid has to
' run before the loaders, because CarregaRelatorios sorts by the Status column looked up by name.
' Each loader creates its helper object (relatorio or utilitarios) only if the field is empty and
' sets the field back to Nothing afterwards. Every method catches any exception and passes
' Err.Number and Err.Description to GravaErroGeral instead of rethrowing.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Partial Public Class frm_relatorio_compras
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub NovoForm()
        Try
            ' Date.Now.Date drops the time part, so both filters start at midnight of the current
            ' day.
            dtpinicial.EditValue = Date.Now.Date
            dtpfinal.EditValue = Date.Now.Date
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            dtpinicial.Select()
        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

    Public Sub CriaEstruturaGrid()
        Try
            ' Keeps the font family of the current row font but forces 8 points in bold. The same
            ' Font instance is shared by every appearance of both grids below.
            Dim fnt As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' Columns are added in the order Descrição, Status, Comando. The Status name must
            ' match the lookup in CarregaRelatorios.
            Call CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewRelatorios.Appearance.HeaderPanel.Font = fnt
            grdViewRelatorios.Appearance.Row.Font = fnt
            grdViewRelatorios.Appearance.FooterPanel.Font = fnt
            grdViewRelatorios.Appearance.GroupFooter.Font = fnt

            ' No data is bound yet, so this fit uses only the headers. Both loaders fit the
            ' columns again after binding.
            grdViewRelatorios.BestFitColumns()

            ' The check editor stores text rather than Boolean: "1" is checked, "0" is unchecked
            ' and an empty string shows as grayed.
            Dim repositoryItemChkEdt As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit With {.ValueChecked = "1", .ValueUnchecked = "0", .ValueGrayed = ""}

            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Index 0 relies on Check being the first column added to grdViewEmpresas.
            grdViewEmpresas.Columns(0).ColumnEdit = repositoryItemChkEdt
            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewEmpresas.Appearance.HeaderPanel.Font = fnt
            grdViewEmpresas.Appearance.Row.Font = fnt
            grdViewEmpresas.Appearance.FooterPanel.Font = fnt
            grdViewEmpresas.Appearance.GroupFooter.Font = fnt

            grdViewEmpresas.BestFitColumns()

        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub
    Public Sub CarregaRelatorios()
        Try
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_compras()
            End If
            ' The store filter has to be set before RelatoriosDisponiveis is queried, so the list
            ' reflects the licensed store.
            relatorio.Filtro.IdLojaCadastro = mdllicenca.Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis()
            ' Sorting Status in descending order changes only the displayed order, not the bound
            ' data.
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()
            relatorio = Nothing
        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub
    Public Sub CarregaEmpresas()

        Try
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios()
            End If
            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()
            ' The utilities object is released right after use, matching relatorio in
            ' CarregaRelatorios.
            utilitarios = Nothing

            ' With zero or one company row there is nothing to split, so separating by company is
            ' switched off and locked. Nothing here turns it back on if a later load returns more
            ' rows.
            If grdViewEmpresas.RowCount <= 1 Then
                chkSepararPorEmpresas.Checked = False
                chkSepararPorEmpresas.Enabled = False
            End If


        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub

End Class
