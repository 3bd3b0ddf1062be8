' The form lets the user tick companies and registration sectors in two checkbox grids, export the
' registration data through cls_exportacao_cadastro, and browse an export history in a third grid.
' On load it builds the columns of all three grids, fills them, and then clears every checkbox. An
' export passes both checkbox grid views to the export object before calling its export method.
' After a successful export it reloads the history, clears the checkboxes and switches to the
' history tab. The helper objects are created on demand and are often set to Nothing after use, so
' later calls build fresh instances.
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Data

Public Class frm_exportacao_cadastro

#Region "Objetos"

    ''' <summary>
    ''' Created only inside CarregaEmpresas and released there right after the grid is filled.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Shared by the sector load, the export and the history load, and each of them creates it when
    ''' it is Nothing. The sector load and the export release it, but the history load keeps it, so
    ''' the next export reuses that instance.
    ''' </summary>
    Dim exportacao As cls_exportacao_cadastro

#End Region

#Region "Carregamento"

    'Carrega grid de Empresas
    Sub CarregaEmpresas()

        Try

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            ' The True argument is passed unchanged to the utility loader that supplies the
            ' company rows.
            grdControlEmpresas.DataSource = utilitarios.CarregaInformacoesGrdSelecaoEmpresa(True)

            grdViewEmpresas.BestFitColumns()

            ' Released so that the next call to CarregaEmpresas creates a new utility object.
            utilitarios = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    'Cria Estrutura Grid
    Sub CriaEstruturaGrid()

        Try

            ' One bold 8-point font in the font family of the sector grid rows is shared by the
            ' headers, rows and footers of all three grids.
            Dim fontCadastros As New Font(grdViewCadastros.Appearance.Row.Font.Name, 8, FontStyle.Bold)

            ' The checkbox columns store the strings "1" and "0", not Booleans. HabilitaDesabilita
            ' writes these same strings, so the two places must stay in step or the boxes will not
            ' show as ticked.
            Dim RepositoryItemCheckEdit_Cadastros As New RepositoryItemCheckEdit()
            RepositoryItemCheckEdit_Cadastros.ValueChecked = "1"
            RepositoryItemCheckEdit_Cadastros.ValueUnchecked = "0"
            RepositoryItemCheckEdit_Cadastros.ValueGrayed = ""

            Dim RepositoryItemCheckEdit_Empresas As New RepositoryItemCheckEdit()
            RepositoryItemCheckEdit_Empresas.ValueChecked = "1"
            RepositoryItemCheckEdit_Empresas.ValueUnchecked = "0"
            RepositoryItemCheckEdit_Empresas.ValueGrayed = ""

            'Cria Grid Cadastro
            CriaColunaGridGeral(grdViewCadastros, grdControlCadastros, True, "Check", FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' Index 0 assumes Check is the first column added to this view. Both check editors
            ' have the same settings.
            DirectCast(grdViewCadastros, ColumnView).Columns(0).ColumnEdit = RepositoryItemCheckEdit_Empresas

            CriaColunaGridGeral(grdViewCadastros, grdControlCadastros, False, "Setores", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewCadastros.Appearance.HeaderPanel.Font = fontCadastros
            grdViewCadastros.Appearance.Row.Font = fontCadastros
            grdViewCadastros.Appearance.FooterPanel.Font = fontCadastros
            grdViewCadastros.Appearance.GroupFooter.Font = fontCadastros

            grdViewCadastros.BestFitColumns()

            'Cria Grid Empresas
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, True, "Check", FormatType.Custom, True, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            ' Index 0 again refers to the Check column created just above.
            DirectCast(grdViewEmpresas, ColumnView).Columns(0).ColumnEdit = RepositoryItemCheckEdit_Cadastros

            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", FormatType.Numeric, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Nome Fantasia", FormatType.None, False, True, "", False, True, True, True, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewEmpresas.Appearance.HeaderPanel.Font = fontCadastros
            grdViewEmpresas.Appearance.Row.Font = fontCadastros
            grdViewEmpresas.Appearance.FooterPanel.Font = fontCadastros
            grdViewEmpresas.Appearance.GroupFooter.Font = fontCadastros

            grdViewEmpresas.BestFitColumns()

            'Cria Grid Histórico
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, True, "Setor", FormatType.None, False, True, "", False, True, True, False, "", False, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            ' The history columns after Setor pass a different set of flags from Setor.
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Solicitação", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Status", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Empresa", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", SummaryItemType.Sum, False)

            grdViewHistorico.Appearance.HeaderPanel.Font = fontCadastros
            grdViewHistorico.Appearance.Row.Font = fontCadastros
            grdViewHistorico.Appearance.FooterPanel.Font = fontCadastros
            grdViewHistorico.Appearance.GroupFooter.Font = fontCadastros

            grdViewHistorico.BestFitColumns()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    'Carrega Setores de Cadastro
    Sub CarregaSetoresCadastro()

        Try

            If IsNothing(exportacao) Then
                exportacao = New cls_exportacao_cadastro
            End If

            ' The sector rows come from the export object rather than the utility object.
            grdControlCadastros.DataSource = exportacao.CarregaSetoresCadastro

            grdViewCadastros.BestFitColumns()

            ' Released here; CarregaHistoricoExportacao creates its own instance later in the load
            ' sequence.
            exportacao = Nothing

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

#End Region

#Region "Processos"

    'Exportar Cadastro
    Sub ExportarCadastro()

        Try

            ' The prompt defaults to No (DefaultButton2), so pressing Enter cancels instead of
            ' starting the long export.
            If MsgBox("Você confirma a exportação do cadastro, lembrando esta operação poderá demorar em média de 3 a 5 minutos.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            If IsNothing(exportacao) Then
                exportacao = New cls_exportacao_cadastro
            End If

            ' This inner Try shows export failures to the user in a message box. The outer Catch
            ' only logs errors from the prompt and from creating the object.
            Try

                ' Focus moves to the tab control, away from the grids, before their views are
                ' handed to the export object.
                tab_Geral.Focus()

                ' Both views have to be assigned before ExportarCadastro is called, because that
                ' is how the export object gets the grids it works with.
                exportacao.GrdViewEmpresas = grdViewEmpresas
                exportacao.GrdViewSetores = grdViewCadastros
                exportacao.ExportarCadastro()

                ' Released before the history reload, so CarregaHistoricoExportacao builds a new
                ' instance and keeps it.
                exportacao = Nothing

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                ' The history is refreshed first, then every checkbox is cleared, and last the
                ' history tab is shown so the new entry is visible.
                CarregaHistoricoExportacao()
                HabilitaDesabilita(False)

                tab_Geral.SelectedTabPage = Aba_Historico

            Catch ex As Exception

                ' Released on failure too, so a retry starts with a new export object.
                exportacao = Nothing

                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton1, "Gw")

                Exit Sub

            End Try

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    'Carrega histórico de exportação
    Sub CarregaHistoricoExportacao()

        Try

            If IsNothing(exportacao) Then
                exportacao = New cls_exportacao_cadastro
            End If

            ' Unlike the other loaders, this one leaves exportacao set, so the next export reuses
            ' this instance.
            grdControlHistorico.DataSource = exportacao.CarregaInformacoesHistorico

            grdViewHistorico.BestFitColumns()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    'Habilita
    Sub HabilitaDesabilita(ByVal habilitarTodos As Boolean)

        Try

            ' Writes "1" or "0" into Check for each row index from 0 to RowCount - 1. When a grid
            ' has no rows, the loop body does not run.
            For i = 0 To grdViewEmpresas.RowCount - 1
                grdViewEmpresas.SetRowCellValue(i, "Check", IIf(habilitarTodos, "1", "0"))
            Next



            ' The same sweep is applied to the sector grid, so both selections are always set
            ' together.
            For i = 0 To grdViewCadastros.RowCount - 1
                grdViewCadastros.SetRowCellValue(i, "Check", IIf(habilitarTodos, "1", "0"))
            Next

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    'Volta tela
    Sub VoltaTela()
        Me.Close()
    End Sub

#End Region

#Region "Outros"

    ''' <summary>
    ''' The columns are built before any data source is assigned. The three grids are then filled,
    ''' and only after that are the checkboxes cleared, because clearing needs rows to exist.
    ''' </summary>
    Private Sub frm_exportacao_cadastro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Cria estrutura do Grid
        CriaEstruturaGrid()

        'Carrega Empresas
        CarregaEmpresas()

        'Carrega Grid Cadastro
        CarregaSetoresCadastro()

        'Carrega Histórico de Exportação
        CarregaHistoricoExportacao()

        'Inicia como desabilitado
        HabilitaDesabilita(False)

        ' Shows the shared NomeFantasia value in the header label.
        lblEmpresa.Caption = NomeFantasia

    End Sub

    Private Sub frm_exportacao_cadastro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Key presses are ignored while the form is disabled, so F5 and Escape cannot trigger
        ' anything then.
        If Not Me.Enabled Then
            Exit Sub
        End If

        ' F5 runs the same export as the toolbar button, including its confirmation prompt.
        If e.KeyCode = Keys.F5 Then
            ExportarCadastro()
        End If

        ' Escape closes the form through VoltaTela.
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    Private Sub btnExportarCadastro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarCadastro.ItemClick
        ExportarCadastro()
    End Sub

    Private Sub btnHabilitarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHabilitarTodos.ItemClick
        ' Ticks every company and sector row.
        HabilitaDesabilita(True)
    End Sub

    Private Sub btnDesabilitarTodos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesabilitarTodos.ItemClick
        ' Clears every company and sector row.
        HabilitaDesabilita(False)
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

#End Region

End Class
