' Event handlers that pass user actions on this accounts form to the form's own routines. Clicking
' a grid row, or moving through rows with the arrow keys, runs CarregaNumeroControle. Any change
' to lblNumeroControle's text runs ConsultaConta. Two text boxes accept no typing, rows whose
' Status is PAGO are painted green, and a one-shot timer re-shows the investment layout item.
Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtPlano1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPlano1.KeyPress
        ' Replacing the key with character zero throws away every typed character, so this box can
        ' only be filled from code.
        e.KeyChar = Convert.ToChar(0)
    End Sub

    Private Sub txtFormaPagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFormaPagamento.KeyPress
        ' Same rule as txtPlano1: keyboard input is discarded.
        e.KeyChar = Convert.ToChar(0)
    End Sub

    Private Sub lblNumeroControle_TextChanged(sender As Object, e As EventArgs) Handles lblNumeroControle.TextChanged
        ' Runs whenever the label text actually changes, whether the user or code changes it.
        ConsultaConta()
    End Sub

    Private Sub grdControlContas_Click(sender As Object, e As EventArgs) Handles grdControlContas.Click
        CarregaNumeroControle()
    End Sub

    Private Sub grdControlContas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlContas.KeyUp
        ' KeyUp fires after the grid has moved its focused row, so only Up and Down reload, and
        ' they read the newly focused row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaNumeroControle()
        End If
    End Sub

    Private Sub btnNovaConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovaConta.ItemClick
        NovaConta()
    End Sub

    Private Sub btnExcluirConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirConta.ItemClick
        ExcluirConta()
    End Sub

    Private Sub btnBaixarConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBaixarConta.ItemClick
        BaixarConta()
    End Sub

    Private Sub btnContaProgramada_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContaProgramada.ItemClick
        ContaProgramada()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnImprimirLista_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirLista.ItemClick
        ImprimirListagem()
    End Sub
    Private Sub btnSelecionaContas_Click(sender As Object, e As EventArgs) Handles btnSelecionaContas.Click
        SelecionaContas()
    End Sub

    Private Sub btnProcuraContas_Click(sender As Object, e As EventArgs) Handles btnProcuraContas.Click
        ProcuraConta()
    End Sub

    Private Sub txtCriterioProcura_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterioProcura.KeyDown
        ' Enter in the search box starts the same search as btnProcuraContas.
        If e.KeyCode = Keys.Enter Then
            ProcuraConta()
        End If
    End Sub


    ''' <summary>
    ''' Both combo boxes share this handler, so changing either one runs AlteraMesCalendario.
    ''' </summary>
    Private Sub cmbOpcaoConta_Click(sender As Object, e As EventArgs) Handles cmbOpcaoConta.SelectedValueChanged, cmbDataBase.SelectedValueChanged
        AlteraMesCalendario()
    End Sub

    Private Sub grdViewContas_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewContas.RowCellStyle

        Try
            ' Negative handles are DevExpress special rows such as group rows, which are left
            ' unstyled.
            If grdViewContas.RowCount <= 0 Then Exit Sub
            If e.RowHandle < 0 Then Exit Sub
            ' The match is exact and case-sensitive. Any exception while reading the cell is
            ' swallowed and leaves the default colours.
            If grdViewContas.GetRowCellValue(e.RowHandle, "Status").ToString = "PAGO" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub tmrCamposInvestimento_Tick(sender As Object, e As EventArgs) Handles tmrCamposInvestimento.Tick

        ' Disabling first makes each enable produce a single tick.
        tmrCamposInvestimento.Enabled = False

        ' Hiding then showing the item at once makes the layout place lciInvestimento again.
        lciInvestimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciInvestimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

    End Sub
    Private Sub btnOcultarCalendario_Click(sender As Object, e As EventArgs) Handles btnOcultarCalendario.Click
        OcultarCalendario()
    End Sub

    Private Sub btnAlterarContas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterarContas.ItemClick
        AlterarContas()
    End Sub

End Class
