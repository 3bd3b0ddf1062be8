Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_financeiro_faturamento_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CriaEstruturaGrid()
            CarregaDadosPadroes()
            NovoForm()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_financeiro_faturamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then FinalizarOrcamento()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    ' The ribbon groups that act on the tab shown.
    Sub OcultaBotao(ByVal aba As String)
        Dim lancamento As Boolean = aba = Aba_Lancamento.Text, faturados As Boolean = aba = Aba_FaturamentoFinalizados.Text
        For Each grupo As DevExpress.XtraBars.Ribbon.RibbonPageGroup In {grupoNovoRecebimento, grupoExcluiRecebimento, grupoAlteracao, grupoFinalizarOrcamento}
            grupo.Visible = lancamento
        Next
        grupoCancelaOrcamento.Visible = Not faturados
        grupoCancelarFaturamento.Visible = faturados
        grupoImprimir.Visible = True
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        OcultaBotao(XtraTabControl1.SelectedTabPage.Text)
        If XtraTabControl1.SelectedTabPage Is Aba_FaturamentoFinalizados Then CarregaOrcamentoFaturado(False)
    End Sub

    ' The products of the finished quotation focused.
    Sub CarregaProdutoOrcamento()
        Dim linha As DataRow = grdViewOrcamentos.GetFocusedDataRow
        grdControlProdutoOrcamento.DataSource = If(IsNothing(linha), Nothing, ProdutosDoOrcamento(linha("numero_orcamento")))
        grdViewProdutoOrcamento.BestFitColumns()
    End Sub

    ' The products and accounts of the billed quotation focused.
    Sub CarregaProdutoOrcamentoFaturamento()
        Dim linha As DataRow = grdViewOrcamentoFaturado.GetFocusedDataRow
        grdControlProdutoFaturamento.DataSource = If(IsNothing(linha), Nothing, ProdutosDoOrcamento(linha("numero_orcamento")))
        grdViewProdutoFaturamento.BestFitColumns()
        If IsNothing(linha) Then
            grdControlFaturamento.DataSource = Nothing
        Else
            Dim faturado As New cls_financeiro_faturamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = linha("numero_orcamento")}
            grdControlFaturamento.DataSource = faturado.CarregaInformacaoGridFaturamento()
            grdViewFaturamento.BestFitColumns()
        End If
    End Sub

    Private Function ProdutosDoOrcamento(numero As Object) As DataTable
        Dim produtos As New cls_orcamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = numero}
        Return produtos.CarregaProdutoLancamento()
    End Function

    ' The billed quotations by the search chosen (all of the store when carregarTodos).
    Sub CarregaOrcamentoFaturado(ByVal carregarTodos As Boolean)
        Try
            orcamento = New cls_orcamento With {.IdLojaCadastro = Idloja, .OpcaoProcura = ""}
            If Not carregarTodos And (txtCriterioFaturamento.Text <> "" Or cmbOpcaoFaturamento.Text.StartsWith("Data")) Then
                orcamento.OpcaoProcura = cmbOpcaoFaturamento.Text
                orcamento.CriterioProcura = txtCriterioFaturamento.Text
                orcamento.DataInicial = dtpInicialFaturamento.EditValue
                orcamento.DataFinal = dtpFinalFaturamento.EditValue
            End If
            grdControlOrcamentoFaturado.DataSource = orcamento.CarregaOrcamentoFinalizado(OrcamentoSituacao.FINALIZADOFATURADO)
            grdViewOrcamentoFaturado.BestFitColumns()
            CarregaProdutoOrcamentoFaturamento()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' Undoes the billing of the quotation focused on the billed list (its accounts go unless one is paid).
    Sub CancelaFaturamento()
        Try
            Dim linha As DataRow = grdViewOrcamentoFaturado.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If MsgBox("Você confirma o cancelamento do faturamento deste orçamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            faturamento = New cls_financeiro_faturamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = linha("numero_orcamento")}
            faturamento.CancelaFaturamento()
            faturamento = Nothing
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            CarregaOrcamentoFaturado(False)
            CarregaOrcamentoFinalizados(True)
        Catch ex As Exception
            faturamento = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ImprimirOrcamento()
        Dim numero As Object = IIf(IsNumeric(lblNumeroOrcamento.Text), lblNumeroOrcamento.Text, grdViewOrcamentos.GetFocusedRowCellValue("numero_orcamento"))
        If XtraTabControl1.SelectedTabPage Is Aba_FaturamentoFinalizados Then numero = grdViewOrcamentoFaturado.GetFocusedRowCellValue("numero_orcamento")
        If Not IsNumeric(numero) Then Exit Sub
        Dim impressao As New cls_orcamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = numero}
        impressao.ImprimirRelatorio(False)
    End Sub

    ' The quotation's competence date, on the quotation and its payments.
    Sub GravaCompetencia()
        If Not IsNumeric(lblNumeroOrcamento.Text) Or Not IsDate(dtpDataCompetencia.EditValue) Then Exit Sub
        faturamento = New cls_financeiro_faturamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = lblNumeroOrcamento.Text, .DataEmissao = dtpDataCompetencia.EditValue}
        faturamento.AlteraDataCompetencia()
        faturamento = Nothing
        CarregaOrcamentoSelecionado(False)
    End Sub

    Private Sub btnNovoForm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoForm.ItemClick
        NovoForm()
    End Sub

    Private Sub btnAdicionaRecebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAdicionaRecebimento.ItemClick
        AbreFormFormasPagamento(True, SetorFinanceiro.CREDITO)
    End Sub

    Private Sub btnAlterarRecebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterarRecebimento.ItemClick
        AlterarRecebimento()
    End Sub

    Private Sub btnAlteraBanco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlteraBanco.ItemClick
        AlterarBanco()
    End Sub

    Private Sub btnAlterarPlanoConta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlterarPlanoConta.ItemClick
        AlterarPlanoConta()
    End Sub

    Private Sub btnExcluirRecebimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirRecebimento.ItemClick
        ExcluirLancamentoFinanceiro()
    End Sub

    Private Sub btnFinalizarFaturamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarFaturamento.ItemClick
        FinalizarOrcamento()
    End Sub

    Private Sub btnCancelarOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarOrcamento.ItemClick
        CancelaOrcamento()
    End Sub

    Private Sub btnCancelaFaturamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelaFaturamento.ItemClick
        CancelaFaturamento()
    End Sub

    Private Sub btnImprimirOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirOrcamento.ItemClick
        ImprimirOrcamento()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnGravaCompentencia_Click(sender As Object, e As EventArgs) Handles btnGravaCompentencia.Click
        GravaCompetencia()
    End Sub

    Private Sub btnProcuraOrcamentos_Click(sender As Object, e As EventArgs) Handles btnProcuraOrcamentos.Click
        CarregaOrcamentoFinalizados()
    End Sub

    Private Sub btnProcuraFaturamento_Click(sender As Object, e As EventArgs) Handles btnProcuraFaturamento.Click
        CarregaOrcamentoFaturado(False)
    End Sub

    Private Sub txtCriterioOrcamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterioOrcamento.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaOrcamentoFinalizados()
    End Sub

    Private Sub txtCriterioFaturamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterioFaturamento.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaOrcamentoFaturado(False)
    End Sub

    ' The date searches use the period, the others the criterion.
    Private Sub cmbOpcaoProcuraOrcamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOpcaoProcuraOrcamento.SelectedIndexChanged
        Dim porData As Boolean = cmbOpcaoProcuraOrcamento.Text.StartsWith("Data")
        dtpInicialOrcamento.Enabled = porData : dtpFinalOrcamento.Enabled = porData : txtCriterioOrcamento.Enabled = Not porData
    End Sub

    Private Sub cmbOpcaoFaturamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOpcaoFaturamento.SelectedIndexChanged
        Dim porData As Boolean = cmbOpcaoFaturamento.Text.StartsWith("Data")
        dtpInicialFaturamento.Enabled = porData : dtpFinalFaturamento.Enabled = porData : txtCriterioFaturamento.Enabled = Not porData
    End Sub

    Private Sub grdControlOrcamentos_Click(sender As Object, e As EventArgs) Handles grdControlOrcamentos.Click
        CarregaProdutoOrcamento()
    End Sub

    Private Sub grdControlOrcamentos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutoOrcamento()
    End Sub

    Private Sub grdControlOrcamentos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlOrcamentos.DoubleClick
        CarregaOrcamentoSelecionado()
    End Sub

    Private Sub grdControlOrcamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentos.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaOrcamentoSelecionado()
    End Sub

    Private Sub grdControlOrcamentoFaturado_Click(sender As Object, e As EventArgs) Handles grdControlOrcamentoFaturado.Click
        CarregaProdutoOrcamentoFaturamento()
    End Sub

    Private Sub grdControlOrcamentoFaturado_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlOrcamentoFaturado.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutoOrcamentoFaturamento()
    End Sub

    Private Sub grdViewLancamento_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewLancamento.CellValueChanged
        If ParaEventoGridLancamento Then Exit Sub
        ParaEventoGridLancamento = True
        CalculaValorInformadoLancamento()
        ParaEventoGridLancamento = False
    End Sub

    Private Sub grdViewLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewLancamento.KeyDown
        If e.KeyCode = Keys.F2 Then AlterarRecebimento()
        If e.KeyCode = Keys.F4 Then AlterarBanco()
        If e.KeyCode = Keys.F6 Then AlterarPlanoConta()
        If e.KeyCode = Keys.Delete Then ExcluirLancamentoFinanceiro()
    End Sub

    Private Sub grdViewLancamento_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewLancamento.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If (e.Column.FieldName = "Instituição" Or e.Column.FieldName = "Plano 1" Or e.Column.FieldName = "Plano 2") AndAlso Convert.ToString(e.CellValue) = "" Then
            e.Appearance.BackColor = Color.DarkRed
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

#Region "Editores da grade de lançamento"
    Private Sub txtDiasRecebimento_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCredorDevedor_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.F2 Then AlterarRecebimento()
    End Sub

    Private Sub txtIdCredorDevedor_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text)
    End Sub

    Private Sub txtIdCredorDevedor_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then grdViewLancamento.UpdateCurrentRow()
    End Sub

    Private Sub txtIdCredorDevedor_KeyUp(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then grdViewLancamento.UpdateCurrentRow()
    End Sub

    Private Sub txtIdCredorDevedor_EditValueChanged(sender As Object, e As EventArgs)
        grdViewLancamento.UpdateCurrentRow()
    End Sub
#End Region
End Class
