Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_financeiro_concilia_caixa_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CriacaoEstruturaGrid()
            CriaEstruturaGridCupons()
            cmbOpcaoConciliado.Properties.Items.Clear()
            cmbOpcaoConciliado.Properties.Items.AddRange(New String() {"Nº Fechamento", "Data Base Caixa", "Data da Conciliação"})
            cmbOpcaoConciliado.Text = "Nº Fechamento"
            dtpInicialHistorico.EditValue = Date.Today.AddDays(-Date.Today.Day + 1)
            dtpFinalHistorico.EditValue = Date.Today
            tabGeral.SelectedTabPage = Aba_Fechamentos
            AddHandler grdControlLancamento.EmbeddedNavigator.ButtonClick, AddressOf grdControlLancamento_ButtonClick
            NovaConciliacao(False)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_financeiro_concilia_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.Enabled Then Exit Sub
        If e.KeyCode = Keys.F3 Then NovaConciliacao(False)
        If e.KeyCode = Keys.F5 Then FinalizaConciliacao()
        If e.KeyCode = Keys.Escape Then VoltaTela()
    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged
        If tabGeral.SelectedTabPage Is Aba_Historico Then ConsultaHistorico(True)
    End Sub

    ' The sessions waiting for reconciliation; the session on screen is dropped.
    Sub NovaConciliacao(ByVal manterFechamento As Boolean)
        Try
            Conciliacao = New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja}
            grdControlFechamentos.DataSource = Conciliacao.CarregaFechamentosPendentes()
            grdViewFechamentos.BestFitColumns()
            If Not manterFechamento Then
                lblNumeroFechamento.Text = ""
                For Each grade As DevExpress.XtraGrid.GridControl In {grdControlResumo, grdControlLancamento, grdControlResumoFinanceiro, grdControlPagamentos, grdControlCupons,
                                                                      grdControlCuponsProdutos, grdControlCuponsRecebimentos, grdControlRetiradas, grdControlTransferencia,
                                                                      grdControlProdutosCancelados, grdControlBalcaoDesistencia, grdControlAlertas, grdControlPedidos}
                    grade.DataSource = Nothing
                Next
                CarregaInformacoesGridResumoFinanceiro()
                tabGeral.SelectedTabPage = Aba_Fechamentos
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Function NovaConciliacaoDoFechamento() As cls_financeiro_conciliacao_caixa
        Return New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .NumeroFechamento = lblNumeroFechamento.Text}
    End Function

    Private Sub grdControlFechamentos_Click(sender As Object, e As EventArgs) Handles grdControlFechamentos.Click
        CarregaInformacoesLancamentoCaixa(False)
    End Sub

    Private Sub grdControlFechamentos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFechamentos.DoubleClick
        CarregaInformacoesLancamentoCaixa(True)
    End Sub

    Private Sub grdControlFechamentos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFechamentos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaInformacoesLancamentoCaixa(False)
    End Sub

    ' The session focused: its counted and system totals; carregarLancamentos opens it for reconciliation (the register's
    ' payments become the credit entries the first time) with its receipts, withdrawals and alerts.
    Sub CarregaInformacoesLancamentoCaixa(ByVal carregarLancamentos As Boolean)
        Try
            Dim linha As DataRow = grdViewFechamentos.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            lblNumeroFechamento.Text = linha("Nº Fechamento").ToString
            Conciliacao = NovaConciliacaoDoFechamento()
            Conciliacao.CarregaVariaveisFechamento()
            grdControlResumo.DataSource = Conciliacao.CarregaInformacoesGridResumo(False)
            grdViewResumo.BestFitColumns()
            If Not carregarLancamentos Then Exit Sub
            Me.Enabled = False
            If Not Conciliacao.VerificaSeJaFoiCarregadoLancamentoFincanceiro() Then Conciliacao.GravaLancamentoComBaseDoCaixa()
            CarregaInformacoesGridFinanceiroLancamentoCredito()
            grdControlPagamentos.DataSource = Conciliacao.CarregaInformacoesGridLancamentoDebitos()
            CarregaInformacoesGridResumoFinanceiro()
            grdControlCupons.DataSource = Conciliacao.CarregaInformacoesCupons()
            grdControlRetiradas.DataSource = Conciliacao.CarregaInformacoesRetiradas()
            grdControlTransferencia.DataSource = Conciliacao.CarregaInformacoesTransferencia()
            grdControlProdutosCancelados.DataSource = Conciliacao.CarregaInformacoesProdutosCancelados()
            grdControlBalcaoDesistencia.DataSource = Conciliacao.CarregaInformacoesBalcaoDesistencia()
            grdControlPedidos.DataSource = Conciliacao.CarregaInformacoesGerenteVirtual()
            Me.Enabled = True
            tabGeral.SelectedTabPage = Aba_Conciliacao
        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub CarregaInformacoesGridFinanceiroLancamentoCredito()
        ParaEventoGridLancamento = True
        grdControlLancamento.DataSource = NovaConciliacaoDoFechamento().CarregaInformacoesGridLancamentoCredito()
        grdViewLancamento.BestFitColumns()
        ParaEventoGridLancamento = False
    End Sub

    ' Counted, system and finance side by side for the session, with the session's totals on the labels (zero with no session).
    Sub CarregaInformacoesGridResumoFinanceiro()
        Try
            Dim resumo As New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .NumeroFechamento = lblNumeroFechamento.Text}
            If IsNumeric(lblNumeroFechamento.Text) Then
                resumo.CarregaVariaveisFechamento()
                grdControlResumoFinanceiro.DataSource = resumo.CarregaInformacoesGridResumo(True)
                grdViewResumoFinanceiro.BestFitColumns()
            End If
            With resumo
                For Each total In New Dictionary(Of DevExpress.XtraEditors.LabelControl, Double) From {
                        {lblSistemaValorBruto, .SistemaValorBruto}, {lblPendurasPenduradas, .PendurasPenduradas}, {lblCortesia, .Cortesia}, {lblSistemaRepiqueManual, .RepiqueManual}, {lblSistemaValorLiquido, .SistemaValorLiquido},
                        {lblBorderoValor, .BorderoValor}, {lblBorderoPagamentos, .Pagamentos}, {lblBorderoRetiradas, .Retiradas}, {lblBorderoTotal, .BorderoTotal},
                        {lblResultadoTotalBordero, .BorderoTotal}, {lblResultadoTotalSistema, .SistemaValorLiquido}, {lblResultadoFinal, .BorderoTotal - .SistemaValorLiquido},
                        {lblRepiqueManual, .RepiqueManual}, {lblRepiqueCheque, .RepiqueCheque}, {lblRepiqueCartao, .RepiqueCartao}, {lblRepiqueTotal, .RepiqueTotal},
                        {lblPendurasPagas, .PendurasPagas}, {lblTrocoAbertura, .TrocoAbertura}, {lblTrocoFechamento, .TrocoFechamento}, {lblTrocoResultado, .TrocoResultado}}
                    total.Key.Text = FormataMoedaBrasil2CasasDecimais(total.Value)
                Next
            End With
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaInformacoesGridResumoFinanceiroHistorico()
        Try
            Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            Dim resumo As New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .NumeroFechamento = linha("Nº Fechamento").ToString}
            grdControlHistoricoResumo.DataSource = resumo.CarregaInformacoesGridResumo(True)
            grdViewHistoricoResumo.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaInformacoesGridProdutoCupom()
        Dim linha As DataRow = grdViewCupons.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        grdControlCuponsProdutos.DataSource = NovaConciliacaoDoFechamento().CarregaInformacoesProdutosCupom(linha("N° Pedido").ToString, Convert.ToString(linha("Excluído")) = "SIM")
    End Sub

    Sub CarregaInformacoesGridRecebimentoCupom()
        Dim linha As DataRow = grdViewCupons.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        grdControlCuponsRecebimentos.DataSource = NovaConciliacaoDoFechamento().CarregaInformacoesRecebimentoCupom(linha("N° Pedido").ToString)
    End Sub

    Sub CarregaInformacoesGridAlertas()
        Dim linha As DataRow = grdViewPedidos.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        grdControlAlertas.DataSource = NovaConciliacaoDoFechamento().CarregaInformacoesAlertas(linha("Nº Pedido").ToString)
    End Sub

    ' One detail level under an alert per table its relations lead to.
    Sub CriaEstruturaAlertas()
        For Each relacao As String In {"Fechamentos", "Expedição", "Transferência", "Excluídos", "Desconto", "Recebimento"}
            grdControlAlertas.LevelTree.Nodes.Add(relacao, New GridView(grdControlAlertas))
        Next
    End Sub

    ' Counted values of the debit entries: net recomputed and the entry saved.
    Sub CalculaValorInformadoLancamentoPagamentos()
        Try
            Dim linha As DataRow = grdViewPagamentos.GetFocusedDataRow
            If IsNothing(linha) Or Not IsNumeric(lblNumeroFechamento.Text) Then Exit Sub
            Conciliacao = NovaConciliacaoDoFechamento()
            With Conciliacao.Lancamento
                .IdLancamentoFinanceiro = linha("id").ToString
                .SetorFinanceiro = SetorFinanceiro.DEBITO
                .SetorCadastro = SetorCadastro.RECEBIMENTOS
                .SetorCadastroCredor = Financeiro.ObterNomeSetorCadastroPelaDescricao(linha("Setor Cadastro Credor").ToString)
                .IdCredorDevedor = linha("id Forma Pagamento").ToString
                .Fantasia = linha("Forma Pagamento").ToString
                .Razao = linha("Espécie").ToString
                .FantasiaCredor = linha("Fantasia").ToString
                .RazaoCredor = linha("Razão").ToString
                .IdCredor = linha("id Credor").ToString
                .ValorBruto = linha("Valor").ToString
                .Liquido = linha("Valor").ToString
                .Observacao = linha("Observação").ToString
                .Plano1 = linha("Plano Receita 1").ToString : .Plano2 = linha("Plano Receita 2").ToString : .Plano3 = linha("Plano Receita 3").ToString : .Plano4 = linha("Plano Receita 4").ToString
                .Plano1Despesa = linha("Plano Despesa 1").ToString : .Plano2Despesa = linha("Plano Despesa 2").ToString
                .Plano3Despesa = linha("Plano Despesa 3").ToString : .Plano4Despesa = linha("Plano Despesa 4").ToString
                .IdBanco = linha("id Banco").ToString
                .Banco = linha("Instituição").ToString
                .DataEmissao = linha("Data Emissão").ToString
                .DataVencimento = IIf(IsDate(linha("Data Pagamento")), linha("Data Pagamento"), linha("Data Emissão")).ToString
                .NumeroFechamento = lblNumeroFechamento.Text
            End With
            Conciliacao.GravaLancamentoFinanceiro(True)
            CarregaInformacoesGridResumoFinanceiro()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub grdViewLancamento_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewLancamento.CellValueChanged
        If ParaEventoGridLancamento Then Exit Sub
        ParaEventoGridLancamento = True
        CalculaValorInformadoLancamento()
        ParaEventoGridLancamento = False
    End Sub

    Private Sub grdViewPagamentos_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewPagamentos.CellValueChanged
        If ParaEventoGridLancamentoPagamentos Then Exit Sub
        ParaEventoGridLancamentoPagamentos = True
        CalculaValorInformadoLancamentoPagamentos()
        ParaEventoGridLancamentoPagamentos = False
    End Sub

    Private Sub grdViewLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewLancamento.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormFormasPagamento(False, SetorFinanceiro.CREDITO)
        If e.KeyCode = Keys.F4 Then AbreFormBanco(SetorFinanceiro.CREDITO)
        If e.KeyCode = Keys.Delete Then ExcluirLancamento()
    End Sub

    Private Sub grdViewPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdViewPagamentos.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormFormasPagamento(False, SetorFinanceiro.DEBITO)
        If e.KeyCode = Keys.F4 Then AbreFormBanco(SetorFinanceiro.DEBITO)
    End Sub

    Private Sub grdControlLancamento_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        AbreFormFormasPagamento(False, SetorFinanceiro.CREDITO)
    End Sub

    Private Sub grdViewLancamento_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewLancamento.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If (e.Column.FieldName = "Forma Recebimento" Or e.Column.FieldName = "Instituição" Or e.Column.FieldName = "Plano 1") AndAlso Convert.ToString(e.CellValue) = "" Then
            e.Appearance.BackColor = Color.DarkRed
            e.Appearance.ForeColor = Color.White
        End If
    End Sub

    Private Sub btnLancamentoAdicionar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLancamentoAdicionar.ItemClick
        AbreFormFormasPagamento(True, SetorFinanceiro.CREDITO)
    End Sub

    Private Sub btnLancamentoExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLancamentoExcluir.ItemClick
        ExcluirLancamento()
    End Sub

    ' Removes the credit entry focused.
    Sub ExcluirLancamento()
        Dim linha As DataRow = grdViewLancamento.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        If MsgBox("Você confirma a exclusão deste lançamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
        Conciliacao = NovaConciliacaoDoFechamento()
        Conciliacao.Lancamento.IdLancamentoFinanceiro = linha("id").ToString
        Conciliacao.ExcluirLancamentoFinanceiro()
        CarregaInformacoesGridFinanceiroLancamentoCredito()
        CarregaInformacoesGridResumoFinanceiro()
    End Sub

    Sub ExcluirPagamento()
        Dim linha As DataRow = grdViewPagamentos.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        If MsgBox("Você confirma a exclusão deste pagamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
        Conciliacao = NovaConciliacaoDoFechamento()
        Conciliacao.Lancamento.IdLancamentoFinanceiro = linha("id").ToString
        Conciliacao.ExcluirLancamentoFinanceiro()
        grdControlPagamentos.DataSource = NovaConciliacaoDoFechamento().CarregaInformacoesGridLancamentoDebitos()
        CarregaInformacoesGridResumoFinanceiro()
    End Sub

    ' Drops every credit entry of the session and takes the register's payments again.
    Sub ExcluirTodosRecebimento()
        If Not IsNumeric(lblNumeroFechamento.Text) Then Exit Sub
        If MsgBox("Você confirma a exclusão de todos os recebimentos deste fechamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
        For i As Integer = 0 To grdViewLancamento.RowCount - 1
            Conciliacao = NovaConciliacaoDoFechamento()
            Conciliacao.Lancamento.IdLancamentoFinanceiro = grdViewLancamento.GetRowCellValue(i, "id").ToString
            Conciliacao.ExcluirLancamentoFinanceiro()
        Next
        NovaConciliacaoDoFechamento().GravaLancamentoComBaseDoCaixa()
        CarregaInformacoesGridFinanceiroLancamentoCredito()
        CarregaInformacoesGridResumoFinanceiro()
    End Sub

    Sub IncluirFormaPagamento()
        AbreFormFormasPagamento(True, SetorFinanceiro.CREDITO)
    End Sub

    Sub IncluirRecebimentoDetalhado()
        If Not IsNumeric(lblNumeroFechamento.Text) Then Exit Sub
        frm_financeiro_Recebimento_Detalhado.ShowDialog()
        CarregaInformacoesGridFinanceiroLancamentoCredito()
        CarregaInformacoesGridResumoFinanceiro()
    End Sub

    ' Checks and closes the reconciliation of the session on screen: accounts made, cash book written, session reconciled.
    Sub FinalizaConciliacao()
        Try
            If Not IsNumeric(lblNumeroFechamento.Text) Then
                MsgBox("Necessário selecionar o fechamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The session's totals first: the check of the pending entries runs only when the session has any.
            Conciliacao = NovaConciliacaoDoFechamento()
            Conciliacao.CarregaVariaveisFechamento()
            Conciliacao.CarregaInformacoesGridResumo(True)
            Conciliacao.VerificaPendeciaConciliacao()
            If MsgBox("Você confirma a conciliação do fechamento nº " & lblNumeroFechamento.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Me.Enabled = False
            Conciliacao.FinalizaConciliacao()
            Me.Enabled = True
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            NovaConciliacao(False)
        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ConsultaHistorico(ByVal porPeriodo As Boolean)
        Try
            Dim historico As New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .DataInicial = dtpInicialHistorico.EditValue, .DataFinal = dtpFinalHistorico.EditValue}
            If porPeriodo And cmbOpcaoConciliado.Text = "Nº Fechamento" Then cmbOpcaoConciliado.Text = "Data Base Caixa"
            grdControlHistorico.DataSource = historico.ConsultaHistoricoFechamento(cmbOpcaoConciliado.Text, txtCriterioProcuraConciliado.Text, porPeriodo)
            grdViewHistorico.BestFitColumns()
            CarregaInformacoesGridResumoFinanceiroHistorico()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' Undoes the reconciliation focused on the history: its accounts and cash-book entries go, the session is open again.
    Sub CancelaConciliacao()
        Try
            Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If MsgBox("Você confirma o cancelamento da conciliação do fechamento nº " & linha("Nº Fechamento").ToString & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim historico As New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .NumeroFechamento = linha("Nº Fechamento").ToString}
            historico.CancelaConciliacao()
            ConsultaHistorico(True)
            NovaConciliacao(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ImprimirConciliacao()
        Try
            Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
            Dim numero As String = IIf(tabGeral.SelectedTabPage Is Aba_Historico AndAlso Not IsNothing(linha), If(linha Is Nothing, "", linha("Nº Fechamento").ToString), lblNumeroFechamento.Text)
            If Not IsNumeric(numero) Then Exit Sub
            Dim relatorio As New cls_financeiro_conciliacao_caixa With {.IdLojaCadastro = Idloja, .NumeroFechamento = numero}
            relatorio.GeraRelatorioConciliacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub OcultaPagamento()
        lciLancamentosPagamentos.Visibility = IIf(lciLancamentosPagamentos.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Sub OcultaResumo()
        lciResumoFinanceiro.Visibility = IIf(lciResumoFinanceiro.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Sub VoltaTela()
        Me.Close()
    End Sub

#Region "Editores das grades de lançamento"
    Private Sub txtDiasRecebimento_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCredorDevedor_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.F2 Then AbreFormFormasPagamento(False, SetorFinanceiro.CREDITO)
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
