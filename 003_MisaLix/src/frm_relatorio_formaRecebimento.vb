''' <summary>
''' Builds a receipt-method report for the companies the user checks in a company grid, filtered by
''' the status chosen in a combo. Generating (button or F5) counts the checked rows, builds an OR
''' filter of the checked ids and pushes it with the status code into the report object, which fills
''' the report grid. Printing (button or F7) rebuilds the same filter from the current checks and
''' hands it to the same object's print routine, but only while the report grid has rows. Changing
''' the status combo clears the report grid, so a new status must be generated before it can be
''' printed.
''' </summary>
Public Class frm_relatorio_formaRecebimento
    Dim relatorioFormaRecebimento As New cls_relatorio_forma_recebimento
    Dim utilitarios As New cls_utilitarios

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub CarregaFormaRecebimento()
        Try
            My.Application.DoEvents()
            ' The old result is cleared up front, so if no company is checked the grid stays empty
            ' rather than showing stale data.
            grdControlFormaRecebimento.DataSource = Nothing
            grdControlFormaRecebimento.Focus()
            Dim qtdeselecao As Double
            For i = 0 To Me.grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    qtdeselecao = qtdeselecao + 1
                End If
            Next
            ' Zero checked companies aborts before the form is disabled, so nothing has to be
            ' restored on this path.
            If qtdeselecao <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                Exit Sub
            End If
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The form stays disabled while loading; both the normal end and the outer Catch
            ' re-enable it and hide the loading item.
            Me.Enabled = False
            Dim opcaofiltro As String = ""
            ' Only the exact text "ATIVO" gives "0"; any other text, including an empty combo,
            ' gives "1".
            If cboFiltrar.Text = "ATIVO" Then
                opcaofiltro = "0"
            Else
                opcaofiltro = "1"
            End If

            Dim loja As String = ""
            For i = 0 To Me.grdViewEmpresa.DataRowCount - 1
                My.Application.DoEvents()
                grdViewEmpresa.SelectRow(i)
                If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                    ' For checked ids 3 and 7 the result is " idloja='3' or (  idloja='7')": the
                    ' first id is bare and each later one is wrapped in " or ( ... )".
                    If loja = "" Then
                        loja = " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'"
                    Else
                        loja = loja & " or ( " & " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "')"
                    End If
                End If
            Next
            ' The inner Catch only shows the message, so a failed query still lets the filter
            ' setup, column fitting and re-enabling below run.
            Try
                relatorioFormaRecebimento.idlojaCadastro = mdllicenca.Idloja
                relatorioFormaRecebimento.OpcaoFiltro = opcaofiltro
                relatorioFormaRecebimento.LojaPesquisa = loja
                grdControlFormaRecebimento.DataSource = relatorioFormaRecebimento.CarregaListaFormaRecebimento()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            End Try
            PadraoFiltro(grdViewFormaRecebimento)
            ' The columns are fitted through the focused view, which is assumed to be a GridView;
            ' a different view type would throw into the outer Catch.
            CType(grdControlFormaRecebimento.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Try

    End Sub

    Private Sub Imprimir()
        Try
            ' An empty report grid, for example right after the status combo changed, makes
            ' printing do nothing.
            If grdViewFormaRecebimento.RowCount > 0 Then
                Dim opcaofiltro As String = ""
                If cboFiltrar.Text = "ATIVO" Then
                    opcaofiltro = "0"
                Else
                    opcaofiltro = "1"
                End If
                ' The filter is rebuilt from the current checks, so if companies were checked or
                ' unchecked after generating, the print uses the new set rather than the rows on
                ' screen.
                Dim loja As String = ""
                For i = 0 To Me.grdViewEmpresa.DataRowCount - 1
                    My.Application.DoEvents()
                    grdViewEmpresa.SelectRow(i)
                    If grdViewEmpresa.GetRowCellValue(i, "Check") = "1" Then
                        If loja = "" Then
                            loja = " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "'"
                        Else
                            loja = loja & " or ( " & " idloja='" & grdViewEmpresa.GetRowCellValue(i, "Id") & "')"
                        End If
                    End If
                Next
                relatorioFormaRecebimento.idlojaCadastro = mdllicenca.Idloja
                relatorioFormaRecebimento.OpcaoFiltro = opcaofiltro
                relatorioFormaRecebimento.LojaPesquisa = loja
                ' The company text comes from the same company grid and is passed to the print
                ' routine together with the filter set above.
                Dim empresaproduto As String = utilitarios.ObtemNomeEmpresaRelatorio(grdViewEmpresa, False)
                relatorioFormaRecebimento.CarregaImpressaoFormaRecebimento(empresaproduto)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub frm_relatorio_formaRecebimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
            Exit Sub
        End If
        ' F5 generates without expanding groups, unlike the generate button.
        If e.KeyCode = Keys.F5 Then
            CarregaFormaRecebimento()
            Exit Sub
        End If
        If e.KeyCode = Keys.F7 Then
            Imprimir()
            Exit Sub
        End If
    End Sub

    Private Sub frm_relatorio_formaRecebimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' Check is created first; the check editor below is attached to Columns(0), which
            ' depends on this order.
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Try
                grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, mdllicenca.Idloja)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                ' Returning here skips the check editor and the combo fill, so the combo stays
                ' empty and any later generation uses status "1".
                Exit Sub
            End Try
            Dim ri As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' The editor stores "1" and "0" as strings, which matches the "1" comparisons used
            ' when counting and filtering selected companies.
            ri.ValueChecked = "1"
            ri.ValueUnchecked = "0"
            ri.ValueGrayed = ""
            grdViewEmpresa.Columns(0).ColumnEdit = ri
            grdViewFormaRecebimento.BestFitColumns()
            relatorioFormaRecebimento.CarregaCombo(cboFiltrar)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnContrair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        grdViewFormaRecebimento.CollapseAllGroups()
    End Sub

    Private Sub btnExpandir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        grdViewFormaRecebimento.ExpandAllGroups()
    End Sub

    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnGerar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaFormaRecebimento()
        ' Groups are expanded after every generation from the button, including a generation
        ' cancelled because no company was checked.
        grdViewFormaRecebimento.ExpandAllGroups()
    End Sub


    Private Sub cboFiltrar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltrar.SelectedIndexChanged
        ' Clearing the data source empties the grid, so printing stays blocked until the report is
        ' generated again with the new status.
        grdControlFormaRecebimento.DataSource = Nothing
    End Sub
End Class
