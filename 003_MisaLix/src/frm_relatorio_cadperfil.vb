' Builds a report of user profiles for the companies the user ticks in a company grid, shown
' grouped in a second grid and printable. On load the form defines both grids' columns, fills the
' company list and the filter combo, and binds a check editor to the company "Check" column.
' Generating reads the ticked rows and the combo filter into relatorioPerfil, then binds its
' result to the profile grid grouped by "Perfil" and "Operador em Uso". Changing the filter
' empties the profile grid, so a report must be regenerated before printing reflects the new
' choice.
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen


Public Class frm_relatorio_cadperfil

    ''' <summary>
    ''' Carries the filter values into the query; the three properties must be set before
    ''' CarregaListaPerfil is read.
    ''' </summary>
    Dim relatorioPerfil As New cls_relatorio_perfil
    Dim utilitarios As New cls_utilitarios

    ''' <summary>
    ''' First pass counts ticked companies and aborts with a message if none; second pass builds the
    ''' company condition passed to the query.
    ''' </summary>
    Sub CarregaDadosPerfil()
        Try

            grdViewPerfil.Focus()
            Dim blnSelecioArq As Double
            Dim cIds As String

            For i = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)

                ' The check editor set up on load stores "1" for ticked and "0" for unticked, so
                ' only string "1" counts as selected.
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    blnSelecioArq = blnSelecioArq + 1
                End If

            Next

            If blnSelecioArq <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End If


            Dim blnOpcao As String = ""
            ' Any combo text other than "ATIVO" maps to option "1".
            If cboFiltrar.Text = "ATIVO" Then
                blnOpcao = "0"
            Else
                blnOpcao = "1"
            End If


            For i = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)


                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then

                    ' cIds starts as Nothing, which VB compares equal to "", so the first ticked
                    ' company takes this branch.
                    If cIds = "" Then
                        ' For ticked ids 3 and 7 the result is " idloja='3' or (  idloja='7')":
                        ' the first id is bare and each later one is wrapped in "or ( ... )".
                        cIds = " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'"

                    Else
                        cIds = cIds & " or ( " & " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "')"
                    End If
                End If
            Next

            relatorioPerfil.idLojaCadastro = idloja
            relatorioPerfil.OpcaoFiltro = blnOpcao
            relatorioPerfil.LojaPesquisa = cIds

            ' BeginUpdate and EndUpdate batch the rebind, filter setup and regrouping into one
            ' redraw.
            grdControlPerfil.BeginUpdate()
            grdControlPerfil.DataSource = relatorioPerfil.CarregaListaPerfil

            PadraoFiltro(grdViewPerfil)

            ' Groups by profile first, then by operator-in-use inside each profile.
            grdViewPerfil.Columns("Perfil").GroupIndex = 0
            grdViewPerfil.Columns("Operador em Uso").GroupIndex = 1
            ' Only the outer profile groups open; operator groups stay collapsed until Expandir is
            ' used.
            grdViewPerfil.ExpandGroupLevel(0)

            grdControlPerfil.EndUpdate()
            

        Catch ex As Exception
            ' Errors are logged, not shown, so a failed load leaves the grid as it was.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False for every call.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The print options make printed output include every group and detail, independent of what is
    ''' expanded on screen.
    ''' </summary>
    Private Sub Expandir()
        Try

            grdViewPerfil.OptionsPrint.ExpandAllDetails = True
            grdViewPerfil.OptionsPrint.ExpandAllGroups = True
            grdViewPerfil.ExpandAllGroups()
            ExpandAllRows(grdViewPerfil)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the detail of every data row, visiting row handles 0 through DataRowCount - 1.
    ''' </summary>
    Public Sub ExpandAllRows(ByVal View As GridView)
        View.BeginUpdate()

        Try
            Dim rowHandle As Integer
            Dim rowCount As Integer = View.DataRowCount

            For rowHandle = 0 To rowCount - 1
                View.SetMasterRowExpanded(rowHandle, True)
            Next rowHandle

        Finally
            View.EndUpdate()
        End Try
    End Sub

    Private Sub Contrair()
        Try
            grdViewPerfil.CollapseAllDetails()
            grdViewPerfil.CollapseAllGroups()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no rows, for example before a report is generated or after
    ''' the filter changed.
    ''' </summary>
    Private Sub Imprimir()

        Dim head As String

        If grdViewPerfil.RowCount > 0 Then

            ' The title follows the combo's index, while the query option follows its text.
            If cboFiltrar.SelectedIndex = 0 Then

                head = "Relatório de Perfil de Usuários Ativos."
                ' Both branches pass the same layout arguments and differ only in the title.
                FormataImpressaoRelatorio(grdControlPerfil, head, "", False, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)
            Else
                head = "Relatório de Perfil de Usuários Excluidos."
                FormataImpressaoRelatorio(grdControlPerfil, head, "", False, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form, F5 generates the report and F7 prints it, the same actions as the
    ''' toolbar buttons.
    ''' </summary>
    Private Sub frm_relatorio_cadperfil_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F5 Then
            CarregaDadosPerfil()

        End If

        If e.KeyCode = Keys.F7 Then
            Imprimir()
        End If
    End Sub

    Private Sub frm_relatorio_perfil_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Try

            'gridview empresa
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'carrega empresa
            Try
                ' A failure here shows the message and leaves the load early, so the check editor,
                ' the profile columns and the combo are not set up.
                grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, idloja)

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            'colocando combo no checkbuton
            Dim itemCheck As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit

            ' These values make a ticked box store "1", which is what CarregaDadosPerfil tests
            ' for.
            With itemCheck
                .ValueChecked = "1"
                .ValueUnchecked = "0"
                .ValueGrayed = ""
            End With

            ' Index 0 is the "Check" column because it is the first column created above.
            grdViewEmpresa.Columns(0).ColumnEdit = itemCheck

            CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "Perfil", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "Data", CType(-1, FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewPerfil, grdControlPerfil, False, "Operador em Uso", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The combo is filled last, after both grids are configured.
            relatorioPerfil.CarregaCombo(cboFiltrar)


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' Clearing the data source keeps the displayed profiles from disagreeing with the new filter
    ''' and makes Imprimir skip printing until the report is regenerated.
    ''' </summary>
    Private Sub cboFiltrar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFiltrar.SelectedIndexChanged

        Try
            grdControlPerfil.DataSource = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try



    End Sub

    Private Sub btnGerar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaDadosPerfil()

    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnExpandir_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()

    End Sub

    Private Sub btnContrair_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()

    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
