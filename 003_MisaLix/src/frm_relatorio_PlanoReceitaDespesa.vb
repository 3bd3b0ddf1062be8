' Lets the user tick companies in a grid, then loads either the expense or the revenue chart of
' accounts for those companies into a grouped grid that can be printed. On load, the company grid
' gets its Check, Id and Fantasia columns, a check editor that stores "1" or "0", and the company
' list, and the filter combo is filled. Generating, whether from the button or F5, counts the
' ticked rows, sets OpcaoFiltro and LojaPesquisa on the shared report object, then binds the
' result of CarregaPlanoDespesasReceita. DescRel records which plan was last loaded so the print
' title matches it.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public Class frm_relatorio_PlanoReceitaDespesa
    ''' <summary>
    ''' One report object serves every load: its OpcaoFiltro and LojaPesquisa must be set before
    ''' each CarregaPlanoDespesasReceita call, and at load it also fills cboFiltrar.
    ''' </summary>
    Dim relatorioplanoReceitaDespesa As New cls_relatorio_planoDespesasReceitas
    Dim utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Holds the word appended to the print title. It starts as "Despesa" and changes only after a
    ''' successful load.
    ''' </summary>
    Dim DescRel As String = "Despesa"

    ''' <summary>
    ''' Joins one idloja comparison per ticked row with "or". For example, ticked Ids 3 and 7 give "
    ''' idloja='3' or (  idloja='7')". With no ticked rows it returns an empty string.
    ''' </summary>
    Private Function CarregalojasEmpresas() As String
        Try
            Dim tmpfiltro As String = ""

            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                ' Lets the UI process pending messages between rows while the grid is scanned.
                My.Application.DoEvents()
                grdViewEmpresa.SelectRow(i)
                ' The Check cell holds "1" or "0", the values set on the check editor in the Load
                ' handler.
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    If tmpfiltro = "" Then
                        tmpfiltro = " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'"
                    Else
                        tmpfiltro = tmpfiltro & " or ( " & " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "')"
                    End If

                End If
            Next
            Return tmpfiltro
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that at least one company is ticked, shows the loading item and disables the form,
    ''' maps the combo to a filter code, binds the expense plan, then applies PadraoFiltro, expands
    ''' the groups and best-fits the columns.
    ''' </summary>
    Private Sub CarregaPlanoDespesa()

        Try
            ' The grid is cleared first, so an old plan is not left on screen if validation stops
            ' the load or the query throws.
            grdControlPlanoReceitaDespesa.DataSource = Nothing
            My.Application.DoEvents()
            grdControlPlanoReceitaDespesa.Focus()
            Dim cont As Double
            'validaçao de selecao de lojas
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    cont += 1
                End If
            Next

            ' The check runs before the loading item is shown and the form is disabled, so exiting
            ' here needs no restore.
            If cont <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The form stays disabled while the query runs. Both the normal path and the Catch
            ' block re-enable it and hide the loading item.
            Me.Enabled = False
            Dim tmptipo As String = ""

            ' "ATIVO" gives "0". Any other combo text, including an empty one, gives "1".
            If cboFiltrar.Text = "ATIVO" Then
                tmptipo = "0"
            Else
                tmptipo = "1"
            End If
            relatorioplanoReceitaDespesa.OpcaoFiltro = tmptipo
            relatorioplanoReceitaDespesa.LojaPesquisa = CarregalojasEmpresas()
            grdControlPlanoReceitaDespesa.DataSource = relatorioplanoReceitaDespesa.CarregaPlanoDespesasReceita("Despesa")
            PadraoFiltro(grdViewPlanoReceitaDespesa)
            grdViewPlanoReceitaDespesa.ExpandAllGroups()
            CType(grdControlPlanoReceitaDespesa.FocusedView, GridView).BestFitColumns()
            ' DescRel is set only after the data is bound, so a failed load keeps the previous
            ' title word.
            DescRel = "Despesa"
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as CarregaPlanoDespesa but passes "Receita". It calls no PadraoFiltro, and it sets
    ''' DescRel before best-fitting the columns.
    ''' </summary>
    Private Sub CarregaPlanoReceita()

        Try
            grdControlPlanoReceitaDespesa.DataSource = Nothing
            My.Application.DoEvents()
            grdControlPlanoReceitaDespesa.Focus()
            Dim cont As Double
            'validaçao de selecao de lojas
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    cont += 1
                End If
            Next

            If cont <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Me.Enabled = False
            Dim tmptipo As String = ""

            If cboFiltrar.Text = "ATIVO" Then
                tmptipo = "0"
            Else
                tmptipo = "1"
            End If
            relatorioplanoReceitaDespesa.OpcaoFiltro = tmptipo
            relatorioplanoReceitaDespesa.LojaPesquisa = CarregalojasEmpresas()
            grdControlPlanoReceitaDespesa.DataSource = relatorioplanoReceitaDespesa.CarregaPlanoDespesasReceita("Receita")
            grdViewPlanoReceitaDespesa.ExpandAllGroups()
            DescRel = "Receita"
            CType(grdControlPlanoReceitaDespesa.FocusedView, GridView).BestFitColumns()
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Prints only when the grid has rows. Setting ExpandAllGroups to False makes the printout
    ''' follow the groups' current expanded or collapsed state, so the Contrair and Expandir buttons
    ''' shape what is printed.
    ''' </summary>
    Private Sub Imprimir()
        Try
            If grdViewPlanoReceitaDespesa.RowCount > 0 Then
                grdViewPlanoReceitaDespesa.OptionsPrint.ExpandAllGroups = False
                FormataImpressaoRelatorio(grdControlPlanoReceitaDespesa, "Relatório de Plano de Conta " & DescRel, "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_relatorio_PlanoReceitaDespesa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                VoltaTela()
            End If
            If e.KeyCode = Keys.F5 Then
                ' The two radio checks are independent. If neither option is checked, F5 loads
                ' nothing, whereas btnGerar falls back to the revenue plan.
                If optPlanoDespesa.Checked = True Then
                    CarregaPlanoDespesa()
                End If
                If optPlanoReceita.Checked = True Then
                    CarregaPlanoReceita()
                End If
            End If
            If e.KeyCode = Keys.F7 Then
                Imprimir()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The columns are created in the order Check, Id, Fantasia. Column index 0 is Check, which the
    ''' check editor below relies on.
    ''' </summary>
    Private Sub frm_relatorio_PlanoReceitaDespesa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' If the company list cannot be loaded, the message is shown and the handler exits.
            ' The check editor and the filter combo are then never set up.
            Try
                grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' Maps checked to "1", unchecked to "0" and grayed to "", matching the "1" comparisons
            ' in CarregalojasEmpresas and in both load methods.
            Dim RepositoryItemCheckEdit1 = New RepositoryItemCheckEdit
            RepositoryItemCheckEdit1.ValueChecked = "1"
            RepositoryItemCheckEdit1.ValueUnchecked = "0"
            RepositoryItemCheckEdit1.ValueGrayed = ""
            grdViewEmpresa.Columns(0).ColumnEdit = RepositoryItemCheckEdit1

            relatorioplanoReceitaDespesa.CarregaCombo(cboFiltrar)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub optPlanoReceita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPlanoReceita.CheckedChanged

    End Sub

    Private Sub optPlanoDespesa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPlanoDespesa.CheckedChanged

    End Sub

    ''' <summary>
    ''' Wired to optPlanoReceita.KeyDown, so Escape closes the form while that option has focus.
    ''' </summary>
    Private Sub optPlanoDespesa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optPlanoReceita.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Collapsing groups here also changes the printout, because Imprimir does not force the groups
    ''' open.
    ''' </summary>
    Private Sub btnContrair_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewPlanoReceitaDespesa.CollapseAllGroups()
    End Sub

    Private Sub btnExpandir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewPlanoReceitaDespesa.ExpandAllGroups()
    End Sub

    Private Sub btnImprimir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    ''' <summary>
    ''' Loads the expense plan when its option is checked. Otherwise it loads the revenue plan.
    ''' </summary>
    Private Sub btnGerar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick

        Try
            If optPlanoDespesa.Checked = True Then
                CarregaPlanoDespesa()
            Else
                CarregaPlanoReceita()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Changing the filter clears the grid, so rows from the previous filter are not shown. With no
    ''' data source the row count is zero, so Imprimir prints nothing until the user generates
    ''' again.
    ''' </summary>
    Private Sub cboFiltrar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltrar.SelectedIndexChanged
        grdControlPlanoReceitaDespesa.DataSource = Nothing
    End Sub
End Class
