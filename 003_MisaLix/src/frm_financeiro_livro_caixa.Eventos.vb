' Routes the cash book form's keyboard, grid and toolbar events to the form's own routines for
' searching, reloading, printing, transfers, bank adjustment and deleting entries. It also colours
' grid cells in the bank balance and ledger views as they are painted. The reload and search
' routines share no state here: each handler calls its routine directly. The printing buttons
' differ only in the two flags they pass to ImprimirFluxo.
Imports MisaLix.MdlFuncoesGerais
Imports GwDllEstoque.clsEstoque
Imports MisaLix.MdlGlobal

Partial Public Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Delete key hands the sending grid view to ExcluirConta with True, which marks the credit
    ''' side. The DirectCast assumes the sender is a GridView, so any other sender raises an error
    ''' that ends in the message box.
    ''' </summary>
    Private Sub grdViewCreditos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Delete Then
                Dim LI_GridView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ExcluirConta(LI_GridView, True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The debit counterpart passes False. Any error here, including a failed cast, is shown in a
    ''' message box.
    ''' </summary>
    Private Sub grdViewDebitos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Delete Then
                Dim LI_GridView As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ExcluirConta(LI_GridView, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Paints a negative bank balance in white on dark red, in either the "Saldo Atual" or the
    ''' "Saldo (+) Limite" column. Each value passes through FormataMoedaBrasil2CasasDecimais before
    ''' it is compared with zero. Cells that are not numeric keep their default look, and any
    ''' exception is swallowed so that painting goes on.
    ''' </summary>
    Private Sub grdViewBancos_RowCellStyl(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewBancos.RowCellStyle
        Try
            If Me.grdViewBancos.RowCount <= 0 Then
                Exit Sub
            End If
            ' DevExpress uses negative row handles for group and special rows, so only real data
            ' rows are styled.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            If e.Column.FieldName = "Saldo Atual" Then
                If IsNumeric(e.CellValue) Then
                    If FormataMoedaBrasil2CasasDecimais(e.CellValue) < 0 Then
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
            If e.Column.FieldName = "Saldo (+) Limite" Then
                If IsNumeric(e.CellValue) Then
                    If FormataMoedaBrasil2CasasDecimais(e.CellValue) < 0 Then
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours ledger cells one rule after another, and a later rule can overwrite an earlier one
    ''' on the same cell. Any exception is swallowed, which leaves that cell with its default look.
    ''' </summary>
    Private Sub grdViewContas_RowCellStyl(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewContas.RowCellStyle
        Try
            If Me.grdViewContas.RowCount <= 0 Then
                Exit Sub
            End If
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            ' With the second option of optLivroCaixa selected, every cell of a row whose "Nº
            ' Ctrl" reads "0" turns dark red. For such a row with an Entrada of 150, the Entrada
            ' cell is then repainted green by the rule below, while its other cells stay red.
            If Me.optLivroCaixa.SelectedIndex = 1 Then
                If grdViewContas.GetRowCellValue(e.RowHandle, "Nº Ctrl").ToString = "0" Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If

            ' Any non-blank occurrence text flags that cell.
            If e.Column.FieldName = "Ocorrência" Then
                If e.CellValue <> "" Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If

            ' A positive amount in Entrada shows green and a positive amount in Saída shows red.
            ' Zero or negative amounts keep the default colours.
            If e.Column.FieldName = "Entrada" Then
                If IsNumeric(e.CellValue) Then
                    If CDbl(e.CellValue) > 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            If e.Column.FieldName = "Saída" Then
                If IsNumeric(e.CellValue) Then
                    If CDbl(e.CellValue) > 0 Then
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            ' Only a balance below zero is flagged, so a balance of 0 or more is left unstyled.
            If e.Column.FieldName = "Saldo" Then
                If IsNumeric(e.CellValue) Then
                    If CDbl(e.CellValue) < 0 Then
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    Else
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnCustomDrawSeries(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.CustomDrawSeriesEventArgs) Handles ccGrafico.CustomDrawSeries
    End Sub

    ''' <summary>
    ''' A search can start from this button, from Enter in the criterion box or from the menu item.
    ''' All three call the same routine.
    ''' </summary>
    Private Sub btnCriterio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCriterio.Click
        ProcuraLivroCaixa()
    End Sub

    Private Sub txtCriterio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ProcuraLivroCaixa()
        End If
    End Sub

    ''' <summary>
    ''' The Delete key acts only when the ledger view has more than 10 columns, and it then deletes
    ''' as the debit side (False). With 10 columns or fewer, the key does nothing.
    ''' </summary>
    Private Sub grdControlContas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlContas.KeyDown
        If e.KeyCode = Keys.Delete Then
            If grdViewContas.Columns.Count > 10 Then
                ExcluirConta(grdViewContas, False)
            End If
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnAcertoBancario_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAcertoBancario.ItemClick
        AcertoBancario()
    End Sub

    ''' <summary>
    ''' Prints the cash flow with the chart. The button below passes (False, False) to print without
    ''' it, and the bank list button passes (False, True).
    ''' </summary>
    Private Sub btnImprimirGrafico_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirGrafico.ItemClick
        ImprimirFluxo(True, False)
    End Sub

    Private Sub btnSemGrafico_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSemGrafico.ItemClick
        ImprimirFluxo(False, False)
    End Sub

    Private Sub btnListaBancos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListaBancos.ItemClick
        ImprimirFluxo(False, True)
    End Sub

    Private Sub btnTransferencia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransferencia.ItemClick
        AbreTransferencia()
    End Sub

    Private Sub btnProcuraMenu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProcuraMenu.ItemClick
        ProcuraLivroCaixa()
    End Sub

    ''' <summary>
    ''' The form ignores all keys while it is disabled. F5 reloads the cash flow with the same False
    ''' flag used by the option group and BarButtonItem1, and Escape leaves through Voltar.
    ''' </summary>
    Private Sub frm_financeiro_livro_caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            CarregaFluxoCaixa(False)
        End If
        If e.KeyCode = Keys.Escape Then
            Voltar()
        End If
    End Sub

    Private Sub btnOcultarGrafico_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultarGrafico.ItemClick
        OcultaVisualizaGrafico()
    End Sub

    ''' <summary>
    ''' Pressing Enter on the option group reloads the data, so that a changed selection takes
    ''' effect.
    ''' </summary>
    Private Sub optLivroCaixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optLivroCaixa.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaFluxoCaixa(False)
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CarregaFluxoCaixa(False)
    End Sub

End Class
