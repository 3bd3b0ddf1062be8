Partial Public Class frm_estoque_solicitacao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"

    ''' <summary>
    ''' Groups the request's products by the option chosen: list, group, subgroup or both.
    ''' </summary>
    Private Sub AgrupamentoLista()
        AgrupaGrupoSubGrupo(grdViewProdutosSolicitacao, optAgrupamento.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Total requested in sale units: sale units typed plus purchase units times the factor.
    ''' </summary>
    Private Sub CalculaQuantidadeSolicitacao()
        Try
            Dim qtdCompra As Double = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
            Dim qtdVenda As Double = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
            Dim fator As Double = IIf(IsNumeric(lblFatorProduto.Text), lblFatorProduto.Text, 1)
            txtQuantidadeSolicitacao.Text = EstoqueSolicitacaoMercadoria.calculaValorTotal(qtdCompra, qtdVenda, fator)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaEstoque()
        Try
            FormSetorEstoque = "ESTOQUE SOLICITACAO"
            frm_seleciona_setor_estoque.ShowDialog()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub AbreFormProcuraProduto()
        Try
            If txtDescricaoEstoque.Text = "" Then
                MsgBox("Selecione o setor do estoque!", vbCritical, "Gw")
                txtDescricaoEstoque.Focus()
                Exit Sub
            End If
            FormConsultaPadrao = "PRODUTO SOLICITACAO"
            frm_consulta_padrao.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A finished request goes back to the pending list, so it can be changed again.
    ''' </summary>
    Private Sub RetornarSolicitacaoFinalizada()
        Try
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Selecione uma solicitação realizada. Operação cancelada.", vbCritical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja retornar a solicitação Nº : " & dr("Nº Solicitação").ToString & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbNo Then Exit Sub
            Try
                EstoqueSolicitacaoMercadoria.IdLojaCadastro = Idloja
                EstoqueSolicitacaoMercadoria.NumeroSolicitacao = dr("Nº Solicitação").ToString
                If EstoqueSolicitacaoMercadoria.VerificaRetorno() = False Then
                    MsgBox("Esta solicitação já foi atendida e não pode retornar.", vbCritical, "Gw")
                    Exit Sub
                End If
                EstoqueSolicitacaoMercadoria.Retorna()
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a quantity edited in the request's grid; the line's total is recomputed.
    ''' </summary>
    Private Sub GravaAlteracaoGrid(ByVal rowHandle As Integer)
        Try
            Dim dr As DataRow = grdViewProdutosSolicitacao.GetDataRow(rowHandle)
            If IsNothing(dr) Then Exit Sub
            With EstoqueSolicitacaoMercadoria
                .IdLojaCadastro = Idloja
                .NumeroSolicitacao = lblNumeroSolicitacao.Text
                .codigo_produto = dr("Código").ToString
                .qtd = IIf(IsNumeric(dr("Qtd. Compra").ToString), dr("Qtd. Compra"), 0)
                .qtd_venda = IIf(IsNumeric(dr("Qtd. Venda").ToString), dr("Qtd. Venda"), 0)
                .FatorProduto = IIf(IsNumeric(dr("Fator").ToString), dr("Fator"), 1)
                .GravaDadosGrid()
                grdViewProdutosSolicitacao.SetRowCellValue(rowHandle, "Total", .total)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub AtualizaObservacao()
        Try
            If IsNumeric(lblNumeroSolicitacao.Text) = False Then Exit Sub
            ConsultaMysqlParametros("update gw_estoque_solicitacao set observacao=@p0 where excluido=0 and finalizado=0 and idloja=@p1 and numero_solicitacao=@p2", txtObservacao.Text, Idloja, lblNumeroSolicitacao.Text)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

#End Region

#Region "Favoritos"

    Private Function Favorito() As cls_estoque_favorito_geral
        If IsNothing(estoqueFavorito) Then estoqueFavorito = New cls_estoque_favorito_geral
        estoqueFavorito.idloja = Idloja
        estoqueFavorito.numero_caixa = NumeroCaixa
        estoqueFavorito.setorFavoritoestoque = SetorFavoritosEstoque.SOLICITACAO_MERCADORIA
        Return estoqueFavorito
    End Function

    ''' <summary>
    ''' Keeps every product of the open request under the title typed, for later requests.
    ''' </summary>
    Private Sub GravarFavoritos()
        Try
            If grdViewProdutosSolicitacao.RowCount <= 0 Then
                MsgBox("Não existem produtos na solicitação para gerar o favorito. Operação cancelada.", vbCritical, "Gw")
                Exit Sub
            End If
            If txtTituloFavorito.Text = "" Then
                MsgBox("Informe um título para esse favorito. Operação cancelada.", vbCritical, "Gw")
                txtTituloFavorito.Focus()
                Exit Sub
            End If
            Dim dt As DataTable = CType(grdControlProdutosSolicitacao.DataSource, DataTable)
            Try
                For Each dr As DataRow In dt.Rows
                    With Favorito()
                        .titulo = Trim(RemoveAcentos(UCase(txtTituloFavorito.Text)))
                        .setor_estoque = txtDescricaoEstoque.Text
                        .codigo_produto = dr("Código").ToString
                        .descricao_produto = dr("Descrição").ToString
                        .qtd_compra = dr("Qtd. Compra").ToString
                        .und_compra = dr("Unid. Compra").ToString
                        .qtd_venda = dr("Qtd. Venda").ToString
                        .und_venda = dr("Unid. Venda").ToString
                        .Gravar()
                    End With
                Next
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try
            txtTituloFavorito.Text = ""
            CarregaListaFavoritos()
            MsgBox("Favorito gravado com sucesso.", vbInformation, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaListaFavoritos()
        Try
            grdControlFavoritos.DataSource = Favorito().carregaListaFavoritos()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosFavorito()
        Try
            grdControlProdutosFavoritos.DataSource = Nothing
            Dim dr As DataRow = grdViewFavoritos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Favorito().titulo = dr("Titulo").ToString
            grdControlProdutosFavoritos.DataSource = estoqueFavorito.CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new request with the products and quantities of the focused favourite, in its sector.
    ''' </summary>
    Private Sub CarregaFavoritoSolicitacao()
        Try
            Dim dr As DataRow = grdViewFavoritos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Favorito().titulo = dr("Titulo").ToString
            Dim setor As String = estoqueFavorito.CarregaEstoqueTitulo()
            Dim produtos As DataTable = estoqueFavorito.CarregaListaProdutosFavoritos()
            If produtos.Rows.Count <= 0 Then Exit Sub

            Novo()
            txtDescricaoEstoque.Text = setor
            SetorEstoque.idLojaCadastro = Idloja
            CarregaSetorEstoque()
            Try
                For Each produto As DataRow In produtos.Rows
                    With EstoqueSolicitacaoMercadoria
                        .IdLojaCadastro = Idloja
                        .setor_estoque = setor
                        .codigo_produto = produto("Código").ToString
                        .descricao_produto = produto("Descrição").ToString
                        .und = produto("Und. Compra").ToString
                        .qtd = produto("Qtd. Compra")
                        .und_venda = produto("Und. Venda").ToString
                        .qtd_venda = produto("Qtd. Venda")
                        .total = 0
                        .data_base = Date.Now.Date
                        .observacao = ""
                        lblNumeroSolicitacao.Text = .Gravar(lblNumeroSolicitacao.Text)
                    End With
                Next
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try
            CarregaInformacoesSolicitacoesPendentes()
            CarregaInformacoesProdutoSolicitacao()
            txtDescricaoEstoque.Enabled = False
            tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_estoque_solicitacao_mercadoria_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            SetorEstoque.idLojaCadastro = Idloja
            Novo()
            CarregaListaFavoritos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_estoque_solicitacao_mercadoria_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F3 : Novo()
            Case Keys.F5 : FinalizaSolicitacao()
            Case Keys.F8 : ExcluirSolicitacao()
            Case Keys.Escape : Voltar()
        End Select
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizarSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarSolicitacao.ItemClick
        FinalizaSolicitacao()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirSolicitacao()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnRetornarSolicitacaoFinalizada_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRetornarSolicitacaoFinalizada.ItemClick
        RetornarSolicitacaoFinalizada()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Imprimir()
    End Sub

    Private Sub btnAdicionarProdutoSolicitacao_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoSolicitacao.Click
        Gravar()
    End Sub

    Private Sub btnGravarFavoritos_Click(sender As Object, e As EventArgs) Handles btnGravarFavoritos.Click
        GravarFavoritos()
    End Sub

    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then GravarFavoritos()
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaProdutosFavorito()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        CarregaFavoritoSolicitacao()
    End Sub

    Private Sub tabControlSolicitacao_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlSolicitacao.SelectedPageChanged
        Try
            If e.Page Is aba_SolicitacaoPendente Then
                CarregaInformacoesSolicitacoesPendentes()
                CarregaInformacoesProdutosSolicitacaoPendente()
            ElseIf e.Page Is aba_FavoritosSolicitacao Then
                CarregaListaFavoritos()
            ElseIf e.Page Is aba_SolicitacaoRealizadas Then
                CarregaListaSolicitacoesRealizadas()
                CarregaListaProdutosSolicitacoesRealizadas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub optAgrupamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optAgrupamento.SelectedIndexChanged
        AgrupamentoLista()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.Click
        CarregaInformacoesProdutosSolicitacaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.DoubleClick
        CarregaInformacoesFormSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesProdutosSolicitacaoPendente()
        If e.KeyCode = Keys.Enter Then CarregaInformacoesFormSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.Click
        CarregaListaProdutosSolicitacoesRealizadas()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.DoubleClick
        CarregaListaProdutosSolicitacoesRealizadas()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesRealizadas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaListaProdutosSolicitacoesRealizadas()
    End Sub

    Private Sub grdControlProdutosSolicitacao_Click(sender As Object, e As EventArgs) Handles grdControlProdutosSolicitacao.Click
        CarregaLinhaSelecionada()
    End Sub

    Private Sub grdControlProdutosSolicitacao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosSolicitacao.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirProdutoSolicitacao()
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaLinhaSelecionada()
    End Sub

    Private Sub grdViewProdutosSolicitacao_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewProdutosSolicitacao.CellValueChanged
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then GravaAlteracaoGrid(e.RowHandle)
    End Sub

    Private Sub grdViewProdutosSolicitacao_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutosSolicitacao.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then
            e.Appearance.BackColor = Color.LightYellow
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtDescricaoEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoque.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque()
    End Sub

    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        AtualizaObservacao()
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto() Else lblDescricaoProduto.Text = ""
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormProcuraProduto()
        If e.KeyCode = Keys.Enter And IsNumeric(txtCodigoProduto.Text) Then txtQtdCompra.Focus()
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProduto_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProduto.LostFocus
        If IsNumeric(txtCodigoProduto.Text) Then
            ProdutoFracionadoCompra = ProdutoEFracionado(lblUnidadeCompra.Text)
            ProdutoFracionadoVenda = ProdutoEFracionado(lblUnidadeVenda.Text)
        End If
    End Sub

    Private Sub txtQtdCompra_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdCompra.EditValueChanged
        CalculaQuantidadeSolicitacao()
    End Sub

    Private Sub txtQtdVenda_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdVenda.EditValueChanged
        CalculaQuantidadeSolicitacao()
    End Sub

    Private Sub txtQtdCompra_GotFocus(sender As Object, e As EventArgs) Handles txtQtdCompra.GotFocus
        txtQtdCompra.SelectAll()
    End Sub

    Private Sub txtQtdVenda_GotFocus(sender As Object, e As EventArgs) Handles txtQtdVenda.GotFocus
        txtQtdVenda.SelectAll()
    End Sub

    Private Sub txtQuantidadeSolicitacao_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidadeSolicitacao.GotFocus
        txtQuantidadeSolicitacao.SelectAll()
    End Sub

    Private Sub txtQtdCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        If ProdutoFracionadoCompra Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdVenda.KeyPress
        If ProdutoFracionadoVenda Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQuantidadeSolicitacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeSolicitacao.KeyPress
        If ProdutoFracionadoVenda Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidadeSolicitacao.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdCompra_LostFocus(sender As Object, e As EventArgs) Handles txtQtdCompra.LostFocus
        If IsNumeric(txtQtdCompra.Text) Then txtQtdCompra.Text = FormataMoedaBrasil3CasasDecimais(txtQtdCompra.Text)
    End Sub

    Private Sub txtQtdVenda_LostFocus(sender As Object, e As EventArgs) Handles txtQtdVenda.LostFocus
        If IsNumeric(txtQtdVenda.Text) Then txtQtdVenda.Text = FormataMoedaBrasil3CasasDecimais(txtQtdVenda.Text)
    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdVenda.KeyDown
        If e.KeyCode = Keys.Enter Then txtQuantidadeSolicitacao.Focus()
    End Sub

    Private Sub txtQuantidadeSolicitacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidadeSolicitacao.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

#End Region

End Class
