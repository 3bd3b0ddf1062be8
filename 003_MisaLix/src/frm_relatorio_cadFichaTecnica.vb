' Implements a technical-sheet report screen: the user ticks exactly one company in a checkbox
' grid, then generates, expands, collapses or prints a master-detail grid of technical sheets
' whose detail level lists each sheet's ingredients. Load builds every column up front and fills
' the company grid and the filter combo. CarregaListaFichaTec validates the ticks and hands the
' chosen company Id to a new cls_ficha_tecnica object. Two unbound ratio columns are computed per
' row and colour-coded red or green. Keyboard shortcuts (Esc, F5, F7) call the same routines as
' the ribbon buttons.
Imports System.Data.SqlClient
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Object
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

Public Class frm_relatorio_cadFichaTecnica

    ''' <summary>
    ''' Used only in Load, to fill the cboFiltrar combo.
    ''' </summary>
    Dim relatorioCadFichaTecnica As New cls_relatorio_cadFichaTecnica
    Dim Utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Detail view that Load fills with the columns shown under the "Insumos" relation of each
    ''' technical-sheet row.
    ''' </summary>
    Dim grdViewInsumosFichaTecnica As New GridView(grdControlFichaTecnica)
    ''' <summary>
    ''' Replaced by a new instance on every successful generate, so no company Id carries over from
    ''' a previous run.
    ''' </summary>
    Dim fichaTecnica As cls_ficha_tecnica

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts the ticked company rows and continues only when exactly one is ticked. It copies that
    ''' row's Id into a fresh cls_ficha_tecnica and asks it to build the report.
    ''' </summary>
    Private Sub CarregaListaFichaTec()
        Try
            ' Lets pending UI messages run, so any edit still open in the company grid is finished
            ' before its cells are read.
            My.Application.DoEvents()
            grdControlFichaTecnica.Focus()

            ' Starts at zero; each row whose Check cell equals "1" adds one. For example, ticks of
            ' 1, 0 and 1 give 2 and cancel with the one-at-a-time message.
            Dim totalMarcados As Double
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)

                ' "1" is the ValueChecked that Load assigns to the Check column editor, so the
                ' text comparison matches a ticked box.
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    totalMarcados = totalMarcados + 1
                End If
            Next

            If totalMarcados <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If totalMarcados > 1 Then
                MsgBox("Selecione 1 empresa por vez!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            fichaTecnica = New cls_ficha_tecnica

            ' By this point exactly one row is ticked, so the first match is the only match and
            ' the loop stops there. For example, ticks 0, 1, 0 take the Id of row 1.
            For i As Integer = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)

                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    fichaTecnica.idLojaCadastro = grdViewEmpresa.GetRowCellValue(i, "Id").ToString()
                    Exit For
                End If
            Next

            fichaTecnica.RelatorioFichaTecnica(Nothing)

            Exit Sub

        Catch ex As Exception
            ' Returns the form to its idle state (enabled, loading indicator hidden) before
            ' logging, so a failure does not leave the screen locked.
            Me.Enabled = True
            beItemCarregamento.Visibility = BarItemVisibility.Never
            MdErroGeral.GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Expands the detail level of every data row. BeginUpdate defers repainting until all rows are
    ''' done, and EndUpdate sits in Finally so the view is not left locked if an expansion throws.
    ''' </summary>
    Public Sub ExpandAllRows(ByVal View As GridView)
        View.BeginUpdate()
        Try
            Dim Rows = View.DataRowCount
            For i = 0 To Rows - 1
                View.SetMasterRowExpanded(i, True)
            Next
        Finally
            View.EndUpdate()
        End Try
    End Sub


    ''' <summary>
    ''' Prints only when the technical-sheet grid has rows; on an empty grid nothing happens and no
    ''' message is shown.
    ''' </summary>
    Public Sub Imprimir()


        Try

            If grdViewFichaTecnica.RowCount > 0 Then

                grdViewFichaTecnica.OptionsPrint.ExpandAllGroups = False
                ' PrintDetails makes the printout include the "Insumos" detail rows. Whether they
                ' appear expanded follows ExpandAllDetails, which the expand and collapse buttons
                ' set.
                grdViewFichaTecnica.OptionsPrint.PrintDetails = True

                grdViewFichaTecnica.OptionsPrint.UsePrintStyles = True

                ' Group and total footers print bold on a white background, so totals stand out
                ' without a shaded band.
                grdViewFichaTecnica.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewFichaTecnica.AppearancePrint.GroupFooter.Font = New Font(grdViewFichaTecnica.AppearancePrint.GroupFooter.Font, FontStyle.Bold)

                grdViewFichaTecnica.AppearancePrint.FooterPanel.Font = New Font(grdViewFichaTecnica.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewFichaTecnica.AppearancePrint.FooterPanel.BackColor = Color.White


                FormataImpressaoRelatorio(grdControlFichaTecnica, "Cadastro de Ficha Técnica", "", True, "", grdViewEmpresa, Nothing, Nothing, False, 100, 40, 0, 0)

            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Esc closes, F5 generates and F7 prints, the same routines as the Voltar, Gerar and Imprimir
    ''' buttons.
    ''' </summary>
    Private Sub frm_relatorio_cadFichaTecnica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F5 Then
            CarregaListaFichaTec()
        End If

        If e.KeyCode = Keys.F7 Then
            Imprimir()
        End If
    End Sub

    ''' <summary>
    ''' Setup order matters: the company grid and its data come first, then the check editor, then
    ''' the master columns, the detail columns and the filter combo.
    ''' </summary>
    Private Sub frm_relatorio_cadFichaTecnica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            beItemCarregamento.Visibility = BarItemVisibility.Never

            'verifica quais lojas um usuário possui permissão para gerenciar 
            'alimentando a combo empresa
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Try
                ' The company list is filtered by the logged-in operator's profile and store. If
                ' loading fails, the message is shown and Load exits, so the technical-sheet
                ' columns and the filter combo are not set up.
                grdControlEmpresa.DataSource = Utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            ' Maps the checkbox to the strings "1" and "0" (grayed is an empty string), the values
            ' CarregaListaFichaTec compares against.
            Dim repositoryItemGridLookupEditPaiPersonalizado As RepositoryItemCheckEdit
            repositoryItemGridLookupEditPaiPersonalizado = New RepositoryItemCheckEdit()
            repositoryItemGridLookupEditPaiPersonalizado.ValueChecked = "1"
            repositoryItemGridLookupEditPaiPersonalizado.ValueUnchecked = "0"
            repositoryItemGridLookupEditPaiPersonalizado.ValueGrayed = ""
            ' Index 0 is the Check column because it was created first above; changing the column
            ' order would attach the checkbox to another column.
            grdViewEmpresa.Columns(0).ColumnEdit = repositoryItemGridLookupEditPaiPersonalizado

            ' Master-level columns for each technical sheet. "{0:c2}" shows values as currency
            ' with two decimals and "{0:f2}" as a plain two-decimal number.
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, True, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Grupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Subgrupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Und Compra", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            ' "V. de Venda", "Custo" and "V. Liquido" are the fields read by name in getTotalValue
            ' and getTotalValue2, so renaming them here breaks the ratio columns.
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "V. de Venda", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Custo", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "V. Liquido", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Unid. de Venda", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Preço Venda", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)
            Utilitarios.CriaColunaGridGeral(grdViewFichaTecnica, grdControlFichaTecnica, False, "Rendimento", FormatType.Numeric, False, False, "{0:f2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False)

            ' Detail-level columns attached under the "Insumos" relation, shown when a master row
            ' is expanded.
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", True, "Código Ref", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Código", FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Grupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "SubGrupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Und. Venda", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Qtd. Bruta", FormatType.Numeric, False, False, "{0:f2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Tipo perda", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Valor Perda", FormatType.Numeric, False, False, "{0:f2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Qtd. Liquida", FormatType.Numeric, False, False, "{0:f2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)
            Utilitarios.CriaColunasSubGrid(grdViewInsumosFichaTecnica, grdControlFichaTecnica, "Insumos", False, "Custo", FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, True, True, False, True, True, True, False, True)

            ' Fills the filter combo. Changing its selection clears the report grid (see
            ' cboFiltrar_SelectedIndexChanged).
            relatorioCadFichaTecnica.CarregaCombo(cboFiltrar)

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Supplies values for the two unbound ratio columns, only when the grid asks for data
    ''' (IsGetData). The list-source index is used, so the value follows the data row whatever the
    ''' current sorting or grouping.
    ''' </summary>
    Private Sub gridView1_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdViewFichaTecnica.CustomUnboundColumnData
        Try
            Dim view As GridView = TryCast(sender, GridView)
            If e.Column.FieldName = "% Base de Custo" AndAlso e.IsGetData Then
                e.Value = getTotalValue(view, e.ListSourceRowIndex)
            ElseIf e.Column.FieldName = "% Base de Venda" AndAlso e.IsGetData Then
                e.Value = getTotalValue2(view, e.ListSourceRowIndex)
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Returns V. Liquido divided by Custo as a plain ratio, not multiplied by 100. For example,
    ''' Custo 20 and V. Liquido 30 give 1.5. A cost of zero or less returns 0 instead of dividing.
    ''' </summary>
    Private Function getTotalValue(ByVal view As GridView, ByVal listSourceRowIndex As Integer) As Decimal
        Try
            Dim custo As Decimal = Convert.ToDecimal(view.GetListSourceRowCellValue(listSourceRowIndex, "Custo"))
            Dim valorLiquido As Decimal = Convert.ToDecimal(view.GetListSourceRowCellValue(listSourceRowIndex, "V. Liquido"))
            If custo > 0 Then
                Return valorLiquido / custo
            Else
                Return 0
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Function


    ''' <summary>
    ''' Same as getTotalValue but divides by V. de Venda. For example, V. de Venda 50 and V. Liquido
    ''' 30 give 0.6. A sale value of zero or less returns 0.
    ''' </summary>
    Private Function getTotalValue2(ByVal view As GridView, ByVal listSourceRowIndex As Integer) As Decimal
        Try
            Dim vVenda As Decimal = Convert.ToDecimal(view.GetListSourceRowCellValue(listSourceRowIndex, "V. de Venda"))
            Dim valorLiquido As Decimal = Convert.ToDecimal(view.GetListSourceRowCellValue(listSourceRowIndex, "V. Liquido"))
            If vVenda > 0 Then
                Return valorLiquido / vVenda
            Else
                Return 0
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Colours the two ratio cells: red when the value is zero or below, green otherwise, with
    ''' white text in both cases. Rows whose denominator was zero get 0 from the ratio functions and
    ''' so show red.
    ''' </summary>
    Private Sub gridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewFichaTecnica.RowCellStyle
        Try
            If e.Column.FieldName = "% Base de Custo" Then
                ' The cell value is held as a String and the comparison below converts it to a
                ' number implicitly. For example, "1.5" paints green and "0" paints red.
                Dim l As String = grdViewFichaTecnica.GetRowCellValue(e.RowHandle, "% Base de Custo")

                If l <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                End If
            ElseIf e.Column.FieldName = "% Base de Venda" Then
                Dim l As String = grdViewFichaTecnica.GetRowCellValue(e.RowHandle, "% Base de Venda")

                If l <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Clears ExpandAllDetails as well as collapsing, so a later printout matches the collapsed
    ''' display.
    ''' </summary>
    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewFichaTecnica.OptionsPrint.ExpandAllDetails = False
        grdViewFichaTecnica.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Sets ExpandAllDetails before expanding, so a later printout also shows every detail level
    ''' open.
    ''' </summary>
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewFichaTecnica.OptionsPrint.ExpandAllDetails = True
        ExpandAllRows(grdViewFichaTecnica)
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaListaFichaTec()
    End Sub

    ''' <summary>
    ''' Any change of filter drops the current report rows, so data built under the old filter is
    ''' never shown with the new one. The user must generate again.
    ''' </summary>
    Private Sub cboFiltrar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFiltrar.SelectedIndexChanged
        Try
            grdControlFichaTecnica.DataSource = Nothing
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
            Exit Sub
        End Try
    End Sub

End Class
