Partial Public Class frm_solicitacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"

    Private Function Solicitacao() As cls_solicitacao_compras
        If IsNothing(solicitacaoCompra) Then solicitacaoCompra = New cls_solicitacao_compras
        solicitacaoCompra.idloja = Idloja
        solicitacaoCompra.numero_solicitacao = Val(txtNumeroSolicitacao.Text)
        Return solicitacaoCompra
    End Function

    Private Sub Novo()
        Try
            txtNumeroSolicitacao.Text = ""
            txtCodigoSetorEstoque.Text = ""
            txtDescricaoEstoque.Text = ""
            txtDescricaoEstoque.Enabled = True
            txtObservacao.Text = ""
            txtTituloFavorito.Text = ""
            rdgTipoUnidade.SelectedIndex = 0
            LimpaCamposProduto()
            grdControlProdutosSolicitacao.DataSource = Nothing
            CarregaSolicitacoesPendentes()
            tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
            txtDescricaoEstoque.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub LimpaCamposProduto()
        txtCodigoProduto.Text = ""
        txtDescricaoProduto.Text = ""
        txtFator.Text = ""
        txtTipoQtd.Text = ""
        txtQuantidadeEstoqueAtual.Text = ""
        txtQuantidadeSolicitacao.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the product in the unit chosen (purchase or sale) with the sector's stock today.
    ''' </summary>
    Private Sub PesquisaProduto()
        Try
            If IsNothing(Produto) Then Produto = New cls_produto_venda
            Produto.IdLojaCadastro = Idloja
            Dim table As DataTable = Produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), True)
            If table.Rows.Count = 0 Then
                txtDescricaoProduto.Text = ""
                Exit Sub
            End If
            Dim compra As Boolean = rdgTipoUnidade.SelectedIndex = 0
            txtDescricaoProduto.Text = table.Rows(0)("descricao")
            txtFator.Text = table.Rows(0)("fator_conversao")
            txtTipoQtd.Text = IIf(compra, table.Rows(0)("und_compra"), table.Rows(0)("und_venda"))
            ProdutoFracionado = ProdutoEFracionado(txtTipoQtd.Text)
            txtQuantidadeEstoqueAtual.Text = "0,000"
            If txtDescricaoEstoque.Text = "" Then Exit Sub
            If IsNothing(HistoricoEstoque) Then HistoricoEstoque = New cls_historico_estoque
            HistoricoEstoque.Produto.IdLojaCadastro = Idloja
            HistoricoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
            HistoricoEstoque.Produto.SetorEstoque = txtDescricaoEstoque.Text
            HistoricoEstoque.Data.DataEstoque = Date.Now.Date
            If HistoricoEstoque.ObterQuantidadeProduto(True) Then
                txtQuantidadeEstoqueAtual.Text = FormataMoedaBrasil3CasasDecimais(IIf(compra, HistoricoEstoque.Produto.QtdUndCompra, HistoricoEstoque.Produto.QtdUndVenda))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the product in the fields into the open request (a new number when none is open).
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim mensagem As String = ""
            If txtDescricaoEstoque.Text = "" Then
                mensagem = "Informe o setor do estoque. Operação cancelada."
            ElseIf IsNumeric(txtCodigoProduto.Text) = False Or txtDescricaoProduto.Text = "" Then
                mensagem = "Informe o produto. Operação cancelada."
            ElseIf Val(Replace(txtQuantidadeSolicitacao.Text, ",", ".")) <= 0 Then
                mensagem = "Informe a quantidade. Operação cancelada."
            End If
            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Try
                With Solicitacao()
                    .setor_estoque = txtDescricaoEstoque.Text
                    .codigo_produto = CDbl(txtCodigoProduto.Text)
                    .descricao_produto = txtDescricaoProduto.Text
                    .und = txtTipoQtd.Text
                    .qtd = txtQuantidadeSolicitacao.Text
                    .und_selecionado = rdgTipoUnidade.SelectedIndex
                    .observacao = txtObservacao.Text
                    .estoque_compra = IIf(IsNothing(HistoricoEstoque), 0, HistoricoEstoque.Produto.QtdUndCompra)
                    .estoque_venda = IIf(IsNothing(HistoricoEstoque), 0, HistoricoEstoque.Produto.QtdUndVenda)
                    txtNumeroSolicitacao.Text = .Gravar()
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            txtDescricaoEstoque.Enabled = False
            LimpaCamposProduto()
            CarregaProdutosSolicitacao()
            CarregaSolicitacoesPendentes()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaProdutosSolicitacao()
        Try
            grdControlProdutosSolicitacao.DataSource = Nothing
            If IsNumeric(txtNumeroSolicitacao.Text) = False Then Exit Sub
            grdControlProdutosSolicitacao.DataSource = Solicitacao().CarregaListaProdutosSolicitacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finishes the request: it then waits for a quotation, and is printed.
    ''' </summary>
    Private Sub FinalizarSolicitacao()
        Try
            If IsNumeric(txtNumeroSolicitacao.Text) = False Or grdViewProdutosSolicitacao.RowCount <= 0 Then
                MsgBox("Não existe solicitação com produtos para finalizar. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a finalização da solicitação Nº " & txtNumeroSolicitacao.Text & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Try
                Solicitacao().observacao = txtObservacao.Text
                solicitacaoCompra.FinalizaSolicitacao()
                solicitacaoCompra.ImprimirSolicitacao(False)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the open request, or on the pending tab the request focused there.
    ''' </summary>
    Private Sub ExcluirSolicitacao()
        Try
            Dim numero As String = txtNumeroSolicitacao.Text
            If tabControlSolicitacao.SelectedTabPage Is aba_SolicitacaoPendente Then
                Dim dr As DataRow = grdViewSolicitacoesPendentes.GetFocusedDataRow
                numero = If(IsNothing(dr), "", dr("Nº de Solicitação").ToString)
            End If
            If IsNumeric(numero) = False Then
                MsgBox("Selecione uma solicitação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir a solicitação Nº " & numero & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(numero)
            solicitacaoCompra.ExcluirSolicitacao()
            Novo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProduto()
        Try
            Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Solicitacao().id = CDbl(dr("Id"))
            solicitacaoCompra.ExcluirProdutoSolicitacao()
            CarregaProdutosSolicitacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaSolicitacoesPendentes()
        Try
            grdControlSolicitacoesPendentes.DataSource = Solicitacao().CarregaListaSolicitacoesPendentes()
            CarregaProdutosSolicitacaoPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosSolicitacaoPendente()
        Try
            grdControlProdutosSolicitacaoPendente.DataSource = Nothing
            Dim dr As DataRow = grdViewSolicitacoesPendentes.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(dr("Nº de Solicitação"))
            grdControlProdutosSolicitacaoPendente.DataSource = solicitacaoCompra.CarregaListaProdutoSolicitacaoPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused pending request on the first tab.
    ''' </summary>
    Private Sub CarregaSolicitacaoPendente()
        Try
            Dim dr As DataRow = grdViewSolicitacoesPendentes.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(dr("Nº de Solicitação"))
            If solicitacaoCompra.CarregaInformacoesFormSolicitacao() = False Then Exit Sub
            LimpaCamposProduto()
            txtNumeroSolicitacao.Text = solicitacaoCompra.numero_solicitacao
            txtObservacao.Text = solicitacaoCompra.observacao
            txtDescricaoEstoque.Text = solicitacaoCompra.setor_estoque
            txtCodigoSetorEstoque.Text = solicitacaoCompra.CarregaCodigoEstoque()
            txtDescricaoEstoque.Enabled = False
            CarregaProdutosSolicitacao()
            tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaSolicitacoesRealizadas()
        Try
            grdControlSolicitacoesRealizadas.DataSource = Solicitacao().CarregaListaSolicitacoesFinalizadasTodas()
            CarregaListaProdutosSolicitacoesRealizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaListaProdutosSolicitacoesRealizadas()
        Try
            grdControlProdutosSolicitacoesRealizadas.DataSource = Nothing
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(dr("Nº da Solicitação"))
            grdControlProdutosSolicitacoesRealizadas.DataSource = solicitacaoCompra.CarregaListaProdutosSolicitacoesFinalizadasTodas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' A finished request not yet in a quotation goes back to pending.
    ''' </summary>
    Private Sub RetornarSolicitacao()
        Try
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If IsNumeric(dr("Nº da Cotação").ToString) AndAlso Val(dr("Nº da Cotação").ToString) > 0 Then
                MsgBox("Esta solicitação já está em uma cotação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja retornar a solicitação Nº " & dr("Nº da Solicitação").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(dr("Nº da Solicitação"))
            solicitacaoCompra.RetornarSolicitacaçãoRealizadas()
            CarregaSolicitacoesRealizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ImprimirSolicitacoesRealizadas()
        Try
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Solicitacao().numero_solicitacao = CDbl(dr("Nº da Solicitação"))
            solicitacaoCompra.ImprimirSolicitacao(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the open request, or on the finished tab the focused one again.
    ''' </summary>
    Private Sub Imprimir()
        If tabControlSolicitacao.SelectedTabPage Is aba_SolicitacaoRealizadas Then
            ImprimirSolicitacoesRealizadas()
            Exit Sub
        End If
        Try
            If IsNumeric(txtNumeroSolicitacao.Text) = False Then Exit Sub
            Solicitacao().ImprimirSolicitacao(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub PesquisaEstoque()
        FormSetorEstoque = "ESTOQUE SOLICITACAO COMPRAS"
        frm_seleciona_setor_estoque.ShowDialog()
        txtCodigoProduto.Focus()
    End Sub

#End Region

#Region "Favoritos"

    Private Function FavoritoFocado() As DataRow
        Return grdViewFavoritos.GetFocusedDataRow
    End Function

    ''' <summary>
    ''' Keeps the open request's products under the title typed. With gravaMultiEmpresa (store
    ''' selection) the favourite goes into the store in Idloja, only with products it has.
    ''' </summary>
    Public Sub GravaFavoritos(Optional ByVal gravaMultiEmpresa As Boolean = False)
        Try
            If grdViewProdutosSolicitacao.RowCount <= 0 Or txtTituloFavorito.Text = "" Then
                If Not gravaMultiEmpresa Then MsgBox("Informe um título e tenha produtos na solicitação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            With Solicitacao()
                .tituloFavorito = Trim(RemoveAcentos(UCase(txtTituloFavorito.Text)))
                Dim existe As Boolean = .VerificaTituloFavorito()
                Dim somar As Boolean = False
                If existe And Not gravaMultiEmpresa Then somar = MsgBox("O favorito já existe. Deseja somar as quantidades ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes
                .GravarFavoritos(grdViewProdutosSolicitacao, somar, gravaMultiEmpresa)
            End With
            If gravaMultiEmpresa Then Exit Sub
            If MsgBox("Deseja gravar o favorito em outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                FormChamaEmpresa = Me.Name & "_favoritos"
                frm_selecao_empresas.ShowDialog()
            End If
            txtTituloFavorito.Text = ""
            CarregaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favourite; with excluirMultiEmpresa (store selection), the favourite of the
    ''' same title in the store in Idloja.
    ''' </summary>
    Public Sub ExcluirFavorito(Optional ByVal excluirMultiEmpresa As Boolean = False)
        Try
            Dim dr As DataRow = FavoritoFocado()
            If IsNothing(dr) Then Exit Sub
            If Not excluirMultiEmpresa Then
                If MsgBox("Deseja realmente excluir o favorito: " & dr("Titulo").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            End If
            Solicitacao().tituloFavorito = dr("Titulo").ToString
            solicitacaoCompra.ExcluirFavoritoSolicitacao()
            If excluirMultiEmpresa Then Exit Sub
            If MsgBox("Deseja excluir o favorito em outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                FormChamaEmpresa = Me.Name & "_favoritos_excluir"
                frm_selecao_empresas.ShowDialog()
            End If
            CarregaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProdutoFavorito()
        Try
            Dim dr As DataRow = grdViewProdutoFavorito.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & dr("Descrição").ToString & " do favorito ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Solicitacao().idFavorito = CDbl(dr("Id"))
            solicitacaoCompra.ExcluirProdutoFavoritoSolicitacao()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaFavoritos()
        Try
            grdControlFavoritos.DataSource = Solicitacao().CarregaListaFavoritosSolicitacao()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosFavorito()
        Try
            grdControlProdutoFavorito.DataSource = Nothing
            Dim dr As DataRow = FavoritoFocado()
            If IsNothing(dr) Then Exit Sub
            Solicitacao().tituloFavorito = dr("Titulo").ToString
            grdControlProdutoFavorito.DataSource = solicitacaoCompra.CarregaListaProdutosFavoritoSolicitacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the focused favourite's products (quantities summed) to the open request, or a new one
    ''' in the favourite's sector.
    ''' </summary>
    Private Sub CarregaFavoritoSolicitacao()
        Try
            Dim dr As DataRow = FavoritoFocado()
            If IsNothing(dr) Then Exit Sub
            With Solicitacao()
                .tituloFavorito = dr("Titulo").ToString
                .setor_estoque = IIf(txtDescricaoEstoque.Text = "", dr("Setor de Estoque").ToString, txtDescricaoEstoque.Text)
                .observacao = txtObservacao.Text
                txtNumeroSolicitacao.Text = .CarregaFavorito()
                txtDescricaoEstoque.Text = .setor_estoque
            End With
            txtDescricaoEstoque.Enabled = False
            CarregaProdutosSolicitacao()
            tabControlSolicitacao.SelectedTabPage = aba_Solicitacao
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_solicitacao_compras_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Novo()
            CarregaFavoritos()
            CriaEstruturaGrid()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_solicitacao_compras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F3 : Novo()
            Case Keys.F5 : FinalizarSolicitacao()
            Case Keys.F8 : ExcluirSolicitacao()
            Case Keys.Escape : Me.Close()
        End Select
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizarSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarSolicitacao.ItemClick
        FinalizarSolicitacao()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirSolicitacao()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub btnAdicionarProdutoSolicitacao_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoSolicitacao.Click
        Gravar()
    End Sub

    Private Sub btnGravarTituloFavorito_Click(sender As Object, e As EventArgs) Handles btnGravarTituloFavorito.Click
        GravaFavoritos(False)
    End Sub

    Private Sub txtTituloFavorito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloFavorito.KeyDown
        If e.KeyCode = Keys.Enter Then GravaFavoritos(False)
    End Sub

    Private Sub tabControlSolicitacao_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabControlSolicitacao.SelectedPageChanged
        If e.Page Is aba_SolicitacaoPendente Then CarregaSolicitacoesPendentes()
        If e.Page Is aba_Favoritos Then CarregaFavoritos()
        If e.Page Is aba_SolicitacaoRealizadas Then CarregaSolicitacoesRealizadas()
    End Sub

    Private Sub rdgTipoUnidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rdgTipoUnidade.SelectedIndexChanged
        If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto()
    End Sub

    Private Sub txtDescricaoEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoque.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque()
    End Sub

    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        Try
            If IsNumeric(txtNumeroSolicitacao.Text) = False Then Exit Sub
            ConsultaMysqlParametros("update gw_compras_solicitacao set observacao=@p0 where excluido=0 and finalizado=0 and idloja=@p1 and numero_solicitacao=@p2", Trim(RemoveAcentos(UCase(txtObservacao.Text))), Idloja, txtNumeroSolicitacao.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormConsultaPadrao = "PRODUTO SOLICITACAO COMPRAS"
            frm_consulta_padrao.ShowDialog()
            If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto()
        End If
        If e.KeyCode = Keys.Enter And IsNumeric(txtCodigoProduto.Text) Then txtQuantidadeSolicitacao.Focus()
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQuantidadeSolicitacao_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidadeSolicitacao.GotFocus
        txtQuantidadeSolicitacao.SelectAll()
    End Sub

    Private Sub txtQuantidadeSolicitacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidadeSolicitacao.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub txtQuantidadeSolicitacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeSolicitacao.KeyPress
        If ProdutoFracionado Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidadeSolicitacao.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlProdutosSolicitacao_Click(sender As Object, e As EventArgs) Handles grdControlProdutosSolicitacao.Click
        Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        txtCodigoProduto.Text = dr("Código").ToString
        PesquisaProduto()
        txtQuantidadeSolicitacao.Text = dr("Qtd. Solicitada").ToString
    End Sub

    Private Sub grdControlProdutosSolicitacao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosSolicitacao.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirProduto()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.Click
        CarregaProdutosSolicitacaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.DoubleClick
        CarregaSolicitacaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosSolicitacaoPendente()
        If e.KeyCode = Keys.Enter Then CarregaSolicitacaoPendente()
        If e.KeyCode = Keys.Delete Then ExcluirSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.Click
        CarregaListaProdutosSolicitacoesRealizadas()
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaProdutosFavorito()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        CarregaFavoritoSolicitacao()
    End Sub

    Private Sub grdControlFavoritos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaFavoritoSolicitacao()
    End Sub

    Private Sub grdControlFavoritos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFavoritos.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirFavorito(False)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaProdutosFavorito()
    End Sub

    Private Sub btnCarregaFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        CarregaFavoritoSolicitacao()
    End Sub

    Private Sub btnExcluirFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirFavorito(False)
    End Sub

    Private Sub btnExcluirProduto_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirProdutoFavorito()
    End Sub

    Private Sub btnRetornar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        RetornarSolicitacao()
    End Sub

#End Region

End Class
