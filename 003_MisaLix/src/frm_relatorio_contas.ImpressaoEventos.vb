' Wires the accounts report form's toolbar buttons, grids and keys to report actions, and prepares
' the print job for the accounts grid. ImprimirRelatorio sets print-only styles on the grid and
' builds a subtitle from the period dates and three option groups. It then calls
' FormataImpressaoRelatorio with either the chart or Nothing. OcultarGrafico toggles the same
' chart layout item that printing checks, so hiding the chart also turns off chart printing. Saved
' reports whose Status is "Manual" are painted green, and selecting one copies its description
' into the favorite title box.
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports System.Drawing

Partial Public Class frm_relatorio_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Exits without printing when the accounts grid has no rows or no saved report is focused;
    ''' errors go to GravaErroGeral.
    ''' </summary>
    Public Sub ImprimirRelatorio(imprimirGrafico As Boolean)

        Try

            'Se não tiver registro cancela a impressão
            If Me.grdViewContas.RowCount <= 0 Then

                Exit Sub

            End If

            ' This 8 pt regular font keeps the grid's row font family and is applied only to
            ' AppearancePrint, so the screen look is unchanged. UsePrintStyles must be True for
            ' these print appearances to be used.
            Dim fonte As New Font(Me.grdViewContas.Appearance.Row.Font.Name, 8, FontStyle.Regular)

            ' Groups print in their current expanded or collapsed state instead of all being
            ' expanded.
            Me.grdViewContas.OptionsPrint.ExpandAllGroups = False
            Me.grdViewContas.OptionsPrint.PrintDetails = True
            Me.grdViewContas.OptionsPrint.UsePrintStyles = True

            Me.grdViewContas.AppearancePrint.GroupFooter.BackColor = Color.White
            Me.grdViewContas.AppearancePrint.GroupFooter.Font = fonte
            Me.grdViewContas.AppearancePrint.FooterPanel.Font = fonte
            Me.grdViewContas.AppearancePrint.Row.Font = fonte
            Me.grdViewContas.AppearancePrint.FooterPanel.BackColor = Color.White

            ' The report title comes from the focused saved report's "Descrição" column. If no row
            ' is focused the method stops, but the print styles above stay set.
            Dim linha As DataRow = Me.grdViewRelatorios.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub

            ' For example, indexes 1, 0 and 4 in the three option groups give "Setor Financeiro:
            ' (Débitos) Data Base: (Vencimento) Contas: (Todas)". An index outside the listed
            ' cases adds nothing for that group.
            Dim textoPeriodoPesquisado As String = IIf(Me.optSetorFinanceiro.SelectedIndex = 0, "Setor Financeiro: (Créditos)", "Setor Financeiro: (Débitos)")

            Select Case Me.optDataBase.SelectedIndex

                Case 0 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Data Base: (Vencimento)"
                Case 1 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Data Base: (Emissão)"
                Case 2 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Data Base: (Compensação)"
                Case 3 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Data Base: (Lançamento)"

            End Select

            Select Case Me.optSituacaoConta.SelectedIndex

                Case 0 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Contas: (Pendentes)"
                Case 1 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Contas: (Compensadas)"
                Case 2 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Contas: (Vencidas)"
                Case 3 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Contas: (Excluídas)"
                Case 4 : textoPeriodoPesquisado = textoPeriodoPesquisado & " Contas: (Todas)"

            End Select

            ' A hidden chart overrides the caller, so the "print with chart" button then prints
            ' without it.
            If Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then

                imprimirGrafico = False

            End If

            If imprimirGrafico = False Then

                ' The subtitle is "Período <start> à <end>", then a new line and the option text.
                ' Both branches pass the same arguments except the chart, which is Nothing here.
                FormataImpressaoRelatorio(Me.grdControlContas, linha.Item("Descrição").ToString, "Período " & Me.dtpinicial.EditValue & " à " & Me.dtpfinal.EditValue & vbNewLine & textoPeriodoPesquisado, True, "", Me.grdViewEmpresas, Nothing, Nothing, False, 100, 40, 0, 0)

            Else

                FormataImpressaoRelatorio(Me.grdControlContas, linha.Item("Descrição").ToString, "Período " & Me.dtpinicial.EditValue & " à " & Me.dtpfinal.EditValue & vbNewLine & textoPeriodoPesquisado, True, "", Me.grdViewEmpresas, Me.chcGrafico, Nothing, False, 100, 40, 0, 0)

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Public Sub VoltaTela()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only "Manual" reports fill the favorite title box; any other status clears it.
    ''' </summary>
    Public Sub CarregaRelatorioSelecionado()

        Try

            If grdViewRelatorios.RowCount > 0 Then

                Dim linha As DataRow = grdViewRelatorios.GetFocusedDataRow
                If IsNothing(linha) = False Then

                    If linha.Item("Status").ToString = "Manual" Then

                        Me.txtTituloFavorito.Text = linha.Item("Descrição").ToString

                    Else

                        Me.txtTituloFavorito.Text = ""

                    End If

                End If

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Public Sub OcultarGrafico()

        Try

            ' Any state other than Always becomes Always, so the first toggle from an unexpected
            ' state shows the chart.
            If Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then

                Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Else

                Me.lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

#Region "Eventos da Tela"

    ''' <summary>
    ''' Ignored while the form is disabled. F5 generates the report and Escape closes the form.
    ''' </summary>
    Private Sub frm_relatorio_contas_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If Me.Enabled = False Then

            Exit Sub

        End If

        If e.KeyCode = Keys.F5 Then
            GeraRelatorio()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    ''' <summary>
    ''' Setup runs in this order: grid structure, saved reports, companies, report structure, then
    ''' NovoForm.
    ''' </summary>
    Private Sub frm_relatorio_contas_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        CriaEstruturaGrid()
        CarregaRelatorios()
        CarregaEmpresas()
        CriaEstruturaRelatorio(True)
        NovoForm()

    End Sub

    Private Sub btnGeraRelatorio_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraRelatorio.ItemClick

        GeraRelatorio()

    End Sub

    Private Sub grdControlRelatorios_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlRelatorios.DoubleClick

        GeraRelatorio()

    End Sub
    ''' <summary>
    ''' Enter generates the focused report and Delete removes it through ExcluiRelatorioFavorito.
    ''' </summary>
    Private Sub grdControlRelatorios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlRelatorios.KeyDown

        If e.KeyCode = Keys.Enter Then
            GeraRelatorio()
        End If

        If e.KeyCode = Keys.Delete Then
            ExcluiRelatorioFavorito()
        End If

    End Sub

    Private Sub chcGrafico_CustomDrawSeriesPoint(sender As System.Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles chcGrafico.CustomDrawSeriesPoint

        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnExpandir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick

        ExpandirGrid()

    End Sub

    Private Sub btnContrair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick

        ContrairGrid()

    End Sub

    Private Sub btnCampos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick

        VisualizarCampos()

    End Sub

    Private Sub btnSalvaFavorito_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaFavorito.Click

        SalvaRelatorio()

    End Sub
    ''' <summary>
    ''' Rows with Status "Manual" get a dark green background and white text. Handles below zero are
    ''' skipped, and any error is ignored so painting continues.
    ''' </summary>
    Private Sub grdViewRelatorios_RowCellStyl(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRelatorios.RowCellStyle

        Try

            If Me.grdViewRelatorios.RowCount <= 0 Then

                Exit Sub

            End If

            If e.RowHandle < 0 Then

                Exit Sub

            End If

            If Me.grdViewRelatorios.GetRowCellValue(e.RowHandle, "Status").ToString = "Manual" Then

                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White

            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Pressing Enter in the title box saves, just like the save button.
    ''' </summary>
    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTituloFavorito.KeyDown

        If e.KeyCode = Keys.Enter Then
            SalvaRelatorio()

        End If

    End Sub

    Private Sub btnImprimirGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirGrafico.ItemClick

        Me.ImprimirRelatorio(True)

    End Sub

    Private Sub btnImprimirSemGrafico_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSemGrafico.ItemClick

        ImprimirRelatorio(False)

    End Sub

    ''' <summary>
    ''' A single click only loads the favorite title; a double click generates the report.
    ''' </summary>
    Private Sub grdControlRelatorios_Click(sender As Object, e As System.EventArgs) Handles grdControlRelatorios.Click

        CarregaRelatorioSelecionado()

    End Sub

    ''' <summary>
    ''' Closes the form, the same as Escape.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick

        VoltaTela()

    End Sub

    ''' <summary>
    ''' Shows or hides the chart panel, which also decides whether ImprimirRelatorio can include the
    ''' chart.
    ''' </summary>
    Private Sub btnOcultarGrafico_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick

        OcultarGrafico()

    End Sub

#End Region

End Class
