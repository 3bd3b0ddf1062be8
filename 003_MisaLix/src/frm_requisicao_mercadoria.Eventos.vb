Partial Public Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_requisicao_mercadoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CriaEstruturaGrid()
            CarregaCombos()
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_requisicao_mercadoria_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F3 : Novo()
            Case Keys.F5 : FinalizaRequisicao()
            Case Keys.F8 : ExcluirRequisicao()
            Case Keys.Escape : Voltar()
        End Select
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizaRequisicao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizaRequisicao.ItemClick
        FinalizaRequisicao()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirRequisicao()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnImprimirRequisicao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirRequisicao.ItemClick
        ImprimirRequisicao()
    End Sub

    Private Sub btnImprimirRequisicaoVoltaram_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirRequisicaoVoltaram.ItemClick
        Try
            NovaRequisicao().ImprimirRequisicaoVoltaram()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub btnRetornarRequisicao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRetornarRequisicao.ItemClick
        RetornarRequisicao()
    End Sub

    Private Sub btnSetor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSetor.ItemClick
        frm_requisicao_setor_consumo.ShowDialog()
        CarregaCombos()
    End Sub

    Private Sub btnTodosProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTodosProdutos.ItemClick
        CarregaTodosProdutos(False)
    End Sub

    Private Sub btnProdutosComEstoque_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProdutosComEstoque.ItemClick
        CarregaTodosProdutos(True)
    End Sub

    Private Sub btnSemQtd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSemQtd.ItemClick
        ExcluirProdutosSemQtd()
    End Sub

    Private Sub btnGravaProduto_Click(sender As Object, e As EventArgs) Handles btnGravaProduto.Click
        GravaProduto()
    End Sub

    Private Sub btnSalvaFavorito_Click(sender As Object, e As EventArgs) Handles btnSalvaFavorito.Click
        GravarFavoritos()
    End Sub

    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then GravarFavoritos()
    End Sub

    Private Sub TabControlRequisicaoMercadoria_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlRequisicaoMercadoria.SelectedPageChanged
        CarregaAba()
    End Sub

    Private Sub TabControlRequisicaoMercadoria_Click(sender As Object, e As EventArgs) Handles TabControlRequisicaoMercadoria.Click
        CarregaAba()
    End Sub

    Private Sub cboTipoOperacao_EditValueChanged(sender As Object, e As EventArgs) Handles cboTipoOperacao.EditValueChanged
        HabilitaTipoOperacao()
    End Sub

    Private Sub optAgrupamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optAgrupamento.SelectedIndexChanged
        AgrupamentoLista()
    End Sub

    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        GravaObservacao()
    End Sub

    Private Sub txtDescricaoEstoqueSaida_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueSaida.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque("ESTOQUE SAIDA REQUISICAO")
    End Sub

    Private Sub txtDescricaoEstoqueEntrada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueEntrada.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque("ESTOQUE ENTRADA REQUISICAO")
    End Sub

    Private Sub txtDescricaoEstoqueEntrada_LostFocus(sender As Object, e As EventArgs) Handles txtDescricaoEstoqueEntrada.LostFocus
        AlteraEstoqueEntrada()
    End Sub

    Private Sub txtCodigoOperador_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoOperador.EditValueChanged
        ConsultaOperador()
    End Sub

    Private Sub txtCodigoOperador_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoOperador.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaConsulta("OPERADOR REQUISICAO")
    End Sub

    Private Sub txtCodigoOperador_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoOperador.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto() Else lblDescricaoProduto.Text = ""
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaConsulta("PRODUTO REQUISICAO")
        If e.KeyCode = Keys.Enter And IsNumeric(txtCodigoProduto.Text) Then txtQtdCompra.Focus()
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdCompra_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdCompra.EditValueChanged
        CalculaQtdTotal()
    End Sub

    Private Sub txtQtdVenda_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdVenda.EditValueChanged
        CalculaQtdTotal()
    End Sub

    Private Sub txtQtdCompra_GotFocus(sender As Object, e As EventArgs) Handles txtQtdCompra.GotFocus
        txtQtdCompra.SelectAll()
    End Sub

    Private Sub txtQtdCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdCompra.KeyDown
        If e.KeyCode = Keys.Enter Then txtQtdVenda.Focus()
    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdVenda.KeyDown
        If e.KeyCode = Keys.Enter Then GravaProduto()
    End Sub

    Private Sub txtQtdCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        If permitirFracaoCompra Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdVenda.KeyPress
        If permitirFracaoVenda Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' In the grid, decimals are accepted only where the focused line's unit is fractional.
    ''' </summary>
    Private Sub txtQtdVendaObs_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try
            Dim dr As DataRow = grdViewProdutos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If ProdutoEFracionado(dr("Und. Venda").ToString) Then e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text) Else e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQtdCompraObj_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Try
            Dim dr As DataRow = grdViewProdutos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If ProdutoEFracionado(dr("Und. Compra").ToString) Then e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text) Else e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        CarregaLinhaSelecionada()
    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirProduto()
    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaLinhaSelecionada()
    End Sub

    Private Sub grdViewProdutos_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewProdutos.CellValueChanged
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then GravaAlteracaoGrid(e.RowHandle)
    End Sub

    Private Sub grdViewProdutos_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutos.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then
            e.Appearance.BackColor = Color.LightYellow
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

    Private Sub grdViewRealizadas_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewRealizadas.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If grdViewRealizadas.GetRowCellValue(e.RowHandle, "Excluído") = "SIM" Then e.Appearance.ForeColor = Color.Red
    End Sub

    Private Sub grdControlRequisicoesMercadoriaPendentes_Click(sender As Object, e As EventArgs) Handles grdControlRequisicoesMercadoriaPendentes.Click
        CarregaProdutosRequisicaoPendente()
    End Sub

    Private Sub grdControlRequisicoesMercadoriaPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRequisicoesMercadoriaPendentes.DoubleClick
        CarregaRequisicao(ValorFocado(grdViewRequisicoesMercadoriaPendentes, "Nº de Requisição"))
    End Sub

    Private Sub grdControlRequisicoesMercadoriaPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRequisicoesMercadoriaPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaRequisicao(ValorFocado(grdViewRequisicoesMercadoriaPendentes, "Nº de Requisição"))
        If e.KeyCode = Keys.Delete Then ExcluirRequisicao()
    End Sub

    Private Sub grdControlRequisicoesMercadoriaPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlRequisicoesMercadoriaPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosRequisicaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.Click
        CarregaProdutosSolicitacaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.DoubleClick
        GeraRequisicaoSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosSolicitacaoPendente()
    End Sub

    Private Sub grdControlRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlRealizadas.Click
        CarregaProdutosRealizada()
    End Sub

    Private Sub grdControlRealizadas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRealizadas.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirRequisicao()
    End Sub

    Private Sub grdControlRealizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlRealizadas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosRealizada()
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaProdutosFavorito()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        CarregaFavoritoRequisicao()
    End Sub

    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaFavoritoRequisicao()
    End Sub

    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirFavorito()
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutosFavorito()
    End Sub

    Private Sub grdControlProdutosFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutosFavoritos.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirProdutoFavorito()
    End Sub

End Class
