' Prepares the sales-by-product report form. NovoForm resets the date filter to today, expands the
' filter pane and focuses the start date. CriaEstruturaGrid builds the columns of the report-list
' grid and the company-selection grid. CarregaRelatorios and CarregaEmpresas then fill those
' grids. CarregaRelatorios sorts by the Status column that CriaEstruturaGrid creates. Each method
' hands any exception to GravaErroGeral instead of rethrowing it.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

Partial Public Class frm_relatorio_vendas_produto
    Inherits DevExpress.XtraEditors.XtraForm

    Sub NovoForm()

        Try
            ' Both ends default to today with the time stripped, so the initial filter covers a
            ' single day.
            dtpinicial.EditValue = Date.Now.Date
            dtpfinal.EditValue = Date.Now.Date
            nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Expanded
            ' Focus goes to the start date so the user can enter a range immediately.
            dtpinicial.Select()

        Catch ex As Exception
            ' The exception is logged and swallowed, so the form stays open with whatever setup
            ' completed before the failure.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Sub CriaEstruturaGrid()

        Try
            ' One bold 8-point font, keeping the current row font's family, is shared by headers,
            ' rows and footers of both grids.
            Dim fon As New Font(grdViewRelatorios.Appearance.Row.Font.Name, 8, System.Drawing.FontStyle.Bold)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, True, "Descrição", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Status", FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            CriaColunaGridGeral(grdViewRelatorios, grdControlRelatorios, False, "Comando", FormatType.None, False, True, "", False, False, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            grdViewRelatorios.Appearance.HeaderPanel.Font = fon
            grdViewRelatorios.Appearance.Row.Font = fon
            grdViewRelatorios.Appearance.FooterPanel.Font = fon
            grdViewRelatorios.Appearance.GroupFooter.Font = fon

            ' Widths are fitted after the bold font is applied, so measurement uses the wider bold
            ' text.
            grdViewRelatorios.BestFitColumns()

            ' Checked and unchecked map to the strings "1" and "0", so code reading the Check
            ' column must compare those strings rather than Booleans.
            Dim rchkOcultar As New RepositoryItemCheckEdit
            rchkOcultar.ValueChecked = "1"
            rchkOcultar.ValueUnchecked = "0"
            rchkOcultar.ValueGrayed = ""
            Dim rChk As RepositoryItemCheckEdit = rchkOcultar

            '*****************************+
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            ' Index 0 is the Check column because it is the first column added to this view above.
            grdViewEmpresas.Columns(0).ColumnEdit = rChk
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", Nothing, False)
            grdViewEmpresas.Appearance.HeaderPanel.Font = fon
            grdViewEmpresas.Appearance.Row.Font = fon
            grdViewEmpresas.Appearance.FooterPanel.Font = fon
            grdViewEmpresas.Appearance.GroupFooter.Font = fon

            grdViewEmpresas.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Sub CarregaRelatorios()

        Try
            If IsNothing(relatorio) Then
                relatorio = New cls_rpt_vendas_produtos
            End If
            ' The filter is scoped to the licensed store before listing, so the available reports
            ' depend on mdllicenca.Idloja.
            relatorio.Filtro.IdLojaCadastro = mdllicenca.Idloja
            grdControlRelatorios.DataSource = relatorio.RelatoriosDisponiveis()
            ' The Status column is looked up by name, so this fails into the catch if
            ' CriaEstruturaGrid has not created it.
            grdViewRelatorios.Columns("Status").SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            grdViewRelatorios.BestFitColumns()

            ' The field is released after each load; the IsNothing check above builds a fresh
            ' instance on the next call.
            relatorio = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Sub CarregaEmpresas()

        Try

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)
            grdViewEmpresas.BestFitColumns()

            ' Released like relatorio, so every call to this method creates a new cls_utilitarios.
            utilitarios = Nothing

            'Verifico se existe apenas uma empresa para bloquar as opcoes de agrupamento
            If grdViewEmpresas.RowCount <= 1 Then

                ' With zero or one company there is nothing to separate, so the option is cleared
                ' and locked; nothing here re-enables it if a later load returns more rows.
                chkSepararEmpresas.Checked = False
                chkSepararEmpresas.Enabled = False

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
