' Routes the NF-e issuing form's grid, button, combo and key events to routines of the same class,
' so most handlers are one-line dispatches. The only handler with real logic is the invoice grid's
' footer drawing. Each time a footer cell is painted, it recomputes the note total, the amount
' already entered as installments and the difference between them, keyed by Idloja and the control
' number in lblNumeroControle. Keyboard handlers mirror the mouse: Up/Down on key release reload
' the detail rows as a click does, and Enter acts like a double-click. The tab-change handler
' shows the insert-quote group only on one page.
Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Footer cells are recognised by the leading text of their current DisplayText, not by column,
    ''' and values are fetched again on every paint.
    ''' </summary>
    Private Sub grdViewFatura_CustomDrawFooterCell(sender As Object, e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles grdViewFatura.CustomDrawFooterCell
        Try

            ' Without a numeric control number there is no note to total, so the footer keeps its
            ' default text and drawing.
            If Not IsNumeric(lblNumeroControle.Text) Then
                CType(e, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs).Handled = False
                Exit Sub
            End If

            ' Nfe is created on demand so the footer can paint before any note object exists.
            If IsNothing(Nfe) Then Nfe = New cls_nfe

            ' Mid is 1-based, so this compares the first 10 characters. The replacement text keeps
            ' the same prefix, so the cell still matches on later repaints and its value is
            ' refreshed each time.
            If Mid(e.Info.DisplayText, 1, 10) = "Total Nota" Then

                Nfe.NfeTotais.IdLojaCadastro = Idloja
                Nfe.NfeTotais.NumeroControle = lblNumeroControle.Text
                ' Store and control number must be set before ObterTotalNfe, because vNF is read
                ' right after it.
                Nfe.NfeTotais.ObterTotalNfe()

                e.Info.DisplayText = "Total Nota R$ " & FormataMoedaBrasil2CasasDecimais(Nfe.NfeTotais.vNF)

            ElseIf Mid(e.Info.DisplayText, 1, 13) = "Total Lançado" Then

                Nfe.Faturamento.IdLojaCadastro = Idloja
                Nfe.Faturamento.NumeroControle = lblNumeroControle.Text

                ' ObterValorLancado returns the sum directly, so no separate load call is made,
                ' unlike NfeTotais.
                e.Info.DisplayText = "Total Lançado R$ " & FormataMoedaBrasil2CasasDecimais(Nfe.Faturamento.ObterValorLancado)

            ElseIf Mid(e.Info.DisplayText, 1, 14) = "Valor Pendente" Then

                Nfe.NfeTotais.IdLojaCadastro = Idloja
                Nfe.NfeTotais.NumeroControle = lblNumeroControle.Text
                Nfe.NfeTotais.ObterTotalNfe()

                Nfe.Faturamento.IdLojaCadastro = Idloja
                Nfe.Faturamento.NumeroControle = lblNumeroControle.Text


                ' Worked example: vNF of 1000 with 600 already entered gives 1000 - 600 = 400,
                ' shown after "Valor Pendente R$ " through FormataMoedaBrasil2CasasDecimais. vNF
                ' goes through CDbl before the subtraction.
                e.Info.DisplayText = "Valor Pendente R$ " & FormataMoedaBrasil2CasasDecimais(CDbl(Nfe.NfeTotais.vNF) - Nfe.Faturamento.ObterValorLancado)

            End If

            ' Leaving Handled False lets the grid draw the cell itself, using the DisplayText just
            ' replaced.
            CType(e, DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs).Handled = False

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A single click on a pending note loads its products. A double-click or Enter loads the note
    ''' for entry instead.
    ''' </summary>
    Private Sub grdControlNfePendete_Click(sender As Object, e As System.EventArgs) Handles grdControlNfePendete.Click
        CarregaProdutoPendente()
    End Sub
    Private Sub grdControlNfePendete_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlNfePendete.DoubleClick
        CarregaNfePendenteLancamento()
    End Sub

    ''' <summary>
    ''' Enter matches the double-click action. Delete removes the focused pending note.
    ''' </summary>
    Private Sub grdControlNfePendete_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlNfePendete.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaNfePendenteLancamento()
        If e.KeyCode = Keys.Delete Then ExcluiNfePendente()
    End Sub

    Private Sub grdControlNfePendete_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlNfePendete.KeyUp
        ' Runs on KeyUp so the grid has already moved the focused row when the arrow was pressed,
        ' and the products match the new row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutoPendente()
    End Sub

    Private Sub btnSalvaProdutoForm_Click(sender As Object, e As System.EventArgs) Handles btnSalvaProdutoForm.Click
        GravaProduto()
    End Sub

    Private Sub btnCadastroClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroClientes.ItemClick
        CadastroClientes()
    End Sub
    Private Sub btnCadastroFornecedores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroFornecedores.ItemClick
        CadastroFornecedorForm()
    End Sub

    Private Sub btnCadastroProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroProdutos.ItemClick
        CadastroProdutoForm()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnNovoForm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoForm.ItemClick
        NovoForm()
    End Sub

    Private Sub cmbGrupoFiscal_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbGrupoFiscal.SelectedIndexChanged
        CarregaCfopProduto()
    End Sub

    ''' <summary>
    ''' Same click and arrow-key pattern as the pending-note grid, here loading the products of the
    ''' selected quote.
    ''' </summary>
    Private Sub grdControlOrcamentos_Click(sender As Object, e As System.EventArgs) Handles grdControlOrcamentos.Click
        CarregaProdutosProcura()
    End Sub

    Private Sub grdControlOrcamentos_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlOrcamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutosProcura()
    End Sub

    ''' <summary>
    ''' The group is hidden first and then shown only for page index 1, so pages 0 and 2, and any
    ''' other index, leave it hidden.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try

            grupoInserirOrcamento.Visible = False

            Select Case XtraTabControl1.SelectedTabPageIndex

                Case 0

                Case 1
                    grupoInserirOrcamento.Visible = True

                Case 2

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnInserirOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInserirOrcamento.ItemClick
        InserirOrcamentoNota()
    End Sub

    Private Sub btnProcura_Click(sender As System.Object, e As System.EventArgs) Handles btnProcura.Click
        CarregaListagemOrcamento(False)
    End Sub

    Private Sub cmbOpcaoProcura_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbOpcaoProcura.SelectedIndexChanged
        HabilitaCamposProcura()
    End Sub

    Private Sub txtCriterioProcura_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterioProcura.KeyDown

        ' Enter searches with the typed criterion. The False argument is passed the same way by
        ' every search trigger in this file.
        If e.KeyCode = Keys.Enter Then CarregaListagemOrcamento(False)

        ' F2 opens the client lookup only when the search option text is exactly this string.
        If e.KeyCode = Keys.F2 And cmbOpcaoProcura.Text = "Data Competência e Cliente" Then
            ProcuraClienteOrcamento()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the end date runs the search only when the criterion field's layout item is hidden,
    ''' so it fires for searches that use the date range alone. Focus then returns to the start
    ''' date.
    ''' </summary>
    Private Sub dtpFinal_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpFinal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If lciCriterioProcura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                    dtpInicial.Focus()
                    CarregaListagemOrcamento(False)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdControlReferenciado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlReferenciado.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluiDocumentoReferenciado()
    End Sub

    Private Sub btnGravaReferenciado_Click(sender As Object, e As System.EventArgs) Handles btnGravaReferenciado.Click
        GravaDocReferencia()
    End Sub

    Private Sub cmbFinalidade_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFinalidade.SelectedIndexChanged
        OcultaDocumentoReferenciado()
    End Sub

    ''' <summary>
    ''' Enter saves the referenced document, just as the save button does. F2 opens the access-key
    ''' lookup.
    ''' </summary>
    Private Sub txtChaveReferenciado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtChaveReferenciado.KeyDown
        If e.KeyCode = Keys.Enter Then GravaDocReferencia()

        If e.KeyCode = Keys.F2 Then
            ConsultaChaveNFe()
        End If
    End Sub

    ''' <summary>
    ''' Changing the finality or the document type re-evaluates which reference fields are shown.
    ''' </summary>
    Private Sub cmbTipoDocumento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoDocumento.SelectedIndexChanged
        OcultaCamposReferenciado()
    End Sub
    Private Sub cmbFrete_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFrete.SelectedIndexChanged
        DesabilitaCamposFrete()
    End Sub
    ''' <summary>
    ''' Shared by two textboxes: the typed character is replaced by whatever SomenteNumeros returns
    ''' for it.
    ''' </summary>
    Private Sub txtCodigoTransportadora_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoTransportadora.KeyPress, _
                                                                                                                               txtQtdVolumes.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPesoBruto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesoBruto.KeyPress
        ' The current text is passed so the validator can judge the new character against the
        ' value typed so far.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtPesoBruto.Text)
    End Sub

    Private Sub txtPesoLiquido_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesoLiquido.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtPesoLiquido.Text)
    End Sub


    ''' <summary>
    ''' Runs the carrier lookup on every change of the code, including each keystroke.
    ''' </summary>
    Private Sub txtCodigoTransportadora_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoTransportadora.EditValueChanged
        ConsultaTransportadora()
    End Sub

    Private Sub txtCodigoTransportadora_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoTransportadora.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaTransportadora()
    End Sub

    Private Sub grdControlTransferencia_Click(sender As Object, e As System.EventArgs) Handles grdControlTransferencia.Click
        CarregaProdutosTransferenciaSelecionada()
    End Sub

    ''' <summary>
    ''' KeyUp is used for the same reason as in the pending-note grid, so the products follow the
    ''' newly focused transfer.
    ''' </summary>
    Private Sub grdControlTransferencia_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlTransferencia.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutosTransferenciaSelecionada()
    End Sub

    ''' <summary>
    ''' Double-click and Enter both write the selected transfer into the NF-e.
    ''' </summary>
    Private Sub grdControlTransferencia_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlTransferencia.DoubleClick
        GravaTransferenciaNFe()
    End Sub

    Private Sub grdControlTransferencia_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlTransferencia.KeyDown
        If e.KeyCode = Keys.Enter Then GravaTransferenciaNFe()
    End Sub
End Class
