' Connects the budget form's keys, clicks and ribbon items to the routines that do the work, so
' each handler holds only the condition for acting and the call it makes. Enter commits the field
' or grid row in focus. Arrow keys on the two result grids refresh the detail data the way a click
' does. Clicking a budget row only previews its products and payments, while double-clicking or
' pressing Enter loads the whole budget into the form. Changing the status filter clears earlier
' results.
Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtObsPagamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtObsPagamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the observation field records the payment only while the value field is
            ' disabled; when the value field is enabled, the key does nothing here.
            If txtValorPagamento.Enabled = False Then
                GravaFormaPagamento()
            End If
        End If
    End Sub


    Private Sub txtValorConfirmacao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    ''' <summary>
    ''' Enter in the due-date picker saves the payment, the same as the save button below.
    ''' </summary>
    Private Sub dtpVencimento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            GravaPagamentoConfirmacao()
        End If
    End Sub

    Private Sub btnGravaPagamentoConfirmacao_Click(sender As Object, e As System.EventArgs)
        GravaPagamentoConfirmacao()
    End Sub

    Private Sub btnNovoLancamentoConfirmacao_Click(sender As Object, e As System.EventArgs)
        LimpaCamposLancamentoConfirmacao()
    End Sub

    Private Sub grdControlPagamentoConfirmacao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub grdControlPagamentosLancadosConfirmacao_Click(sender As Object, e As System.EventArgs)
        SelecionaPagamentoConfirmacao()
    End Sub

    Private Sub grdControlPagamentosLancadosConfirmacao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' A confirmation payment is deleted with the Delete key only while the budget delete
        ' button is enabled, so the key follows the same rule that turns that button on or off.
        If e.KeyCode = Keys.Delete AndAlso btnExcluirOrcamento.Enabled = True Then
            ExcluiPagamentoConfirmacao()
        End If
    End Sub

    ''' <summary>
    ''' This uses KeyUp so the grid has already moved its focus for the arrow key, and the row that
    ''' gets selected is the new one.
    ''' </summary>
    Private Sub grdControlPagamentosLancadosConfirmacao_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            SelecionaPagamentoConfirmacao()
        End If
    End Sub

    Private Sub btnConsultaEntrega_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaEntrega.Click
        CarregaAgenda()
    End Sub

    Private Sub btnImprimirOrcamento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirOrcamento.ItemClick
        ImprimirOrcamento()
    End Sub

    ''' <summary>
    ''' One handler serves all four report check items, so toggling any of them saves the report
    ''' parameters again.
    ''' </summary>
    Private Sub chkImagem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkImagem.ItemClick, chkMarcaDagua.ItemClick, chkBanco.ItemClick, chkModelo.ItemClick
        GravaParametroRelatorio()
    End Sub

    Private Sub btnEnviaEmail_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnviaEmail.ItemClick
        EnviaEmailOrcamento()
    End Sub

    Private Sub btnFinalizarOrcamento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarOrcamento.ItemClick
        FinalizarOrcamento()
    End Sub

    Private Sub btnNovoForm_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoForm.ItemClick
        NovoForm()
    End Sub

    Private Sub btnExcluirOrcamento_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirOrcamento.ItemClick
        ExcluirOrcamento()
    End Sub

    Private Sub btnCadastroProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroProduto.ItemClick
        CadastroProdutoForm()
    End Sub

    Private Sub btnCadastroCliente_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroCliente.ItemClick
        CadastroClientes()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' The search option decides which date fields stay visible, so they are updated on every
    ''' change of selection.
    ''' </summary>
    Private Sub cmbOpcaoProcura_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOpcaoProcura.SelectedIndexChanged
        OcultaCamposData()
    End Sub

    Private Sub btnProcuraOrcamento_Click(sender As System.Object, e As System.EventArgs) Handles btnProcuraOrcamento.Click
        ConsultaOrcamentoProcura()
    End Sub

    ''' <summary>
    ''' Enter in the criteria box runs the same search as the search button.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaOrcamentoProcura()
        End If
    End Sub

    ''' <summary>
    ''' A single click only loads the selected budget's products and then its payments into the
    ''' lookup grids. It does not open the budget for editing.
    ''' </summary>
    Private Sub grdControlOrcamentos_Click(sender As System.Object, e As System.EventArgs) Handles grdControlOrcamentos.Click
        CarregaProdutosProcura()
        CarregaPagamentoProcura()
    End Sub

    ''' <summary>
    ''' Double-click and Enter, below, load the selected budget into the form, unlike the
    ''' single-click preview.
    ''' </summary>
    Private Sub grdControlOrcamentos_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdControlOrcamentos.DoubleClick
        CarregaInfomacoesOrcamentoForm()
    End Sub

    Private Sub grdControlOrcamentos_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlOrcamentos.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaInfomacoesOrcamentoForm()
        End If
    End Sub

    ''' <summary>
    ''' Arrow-key navigation does the same refresh as a click, and KeyUp makes it use the row the
    ''' grid has just moved to.
    ''' </summary>
    Private Sub grdControlOrcamentos_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlOrcamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaProdutosProcura()
            CarregaPagamentoProcura()
        End If
    End Sub

    ''' <summary>
    ''' A new status makes the billing, budget and product result grids out of date, so they are
    ''' emptied until the next search fills them. Any exception raised while clearing is ignored.
    ''' </summary>
    Private Sub cmbStatus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged
        Try
            grdControlFaturamento.DataSource = Nothing
            grdControlOrcamentos.DataSource = Nothing
            grdControlProdutosProcura.DataSource = Nothing

        Catch ex As Exception

        End Try
    End Sub

End Class
