Partial Public Class frm_solicitacao_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"

    Private Function Solicitacao() As cls_solicitacao_transferencia_estoque
        If IsNothing(SolicitacaoTransferencia) Then SolicitacaoTransferencia = New cls_solicitacao_transferencia_estoque
        SolicitacaoTransferencia.idloja = Idloja
        Return SolicitacaoTransferencia
    End Function

    Private Sub LimparCampos()
        lblNumeroSolicitacaoTransferencia.Text = ""
        dtpDataSolicitacao.DateTime = Date.Now.Date
        txtCodigoLoja.Text = ""
        txtLojaTransferencia.Text = ""
        txtCodigoSetorEstoque.Text = ""
        txtDescricaoSetorEstoqueSolicitacao.Text = ""
        txtObservacao.Text = ""
        txtTitulo.Text = ""
    End Sub

    Private Sub LimparCamposProduto()
        txtCodigoProduto.Text = ""
        lblDescricaoProduto.Text = ""
        lblFator.Text = ""
        lblUnidadeCompra.Text = ""
        lblUnidadeVenda.Text = ""
        lblEstoqueAtual.Text = ""
        txtQtdCompra.Text = ""
        txtQtdVenda.Text = ""
        txtQuantidade.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the product with its units and the requesting sector's stock on the request date.
    ''' </summary>
    Private Sub PesquisaProduto()
        Try
            If IsNothing(produto) Then produto = New cls_produto_venda
            produto.IdLojaCadastro = Idloja
            Dim table As DataTable = produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), True)
            If table.Rows.Count <= 0 Then
                lblDescricaoProduto.Text = ""
                Exit Sub
            End If
            lblDescricaoProduto.Text = table.Rows(0)("descricao")
            lblFator.Text = table.Rows(0)("fator_conversao")
            lblUnidadeCompra.Text = table.Rows(0)("und_compra")
            lblUnidadeVenda.Text = table.Rows(0)("und_venda")
            ProdutoFracionado = ProdutoEFracionado(lblUnidadeVenda.Text)
            lblEstoqueAtual.Text = "0,000"
            If txtDescricaoSetorEstoqueSolicitacao.Text = "" Then Exit Sub
            If IsNothing(historico) Then historico = New cls_historico_estoque
            historico.Produto.IdLojaCadastro = Idloja
            historico.Produto.CodigoProduto = txtCodigoProduto.Text
            historico.Produto.SetorEstoque = txtDescricaoSetorEstoqueSolicitacao.Text
            historico.Data.DataEstoque = dtpDataSolicitacao.DateTime.Date
            If historico.ObterQuantidadeProduto(True) Then lblEstoqueAtual.Text = FormataMoedaBrasil3CasasDecimais(historico.Produto.QtdUndVenda)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CalculaQuantidade()
        Dim qtdCompra As Double = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
        Dim qtdVenda As Double = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
        Dim fator As Double = IIf(IsNumeric(lblFator.Text), lblFator.Text, 1)
        txtQuantidade.Text = Solicitacao().calculaValorTotal(qtdCompra, qtdVenda, fator)
    End Sub

    ''' <summary>
    ''' Saves the product in the fields into the open request (a new number when none is open), for
    ''' the store and sector that will receive it.
    ''' </summary>
    Private Sub GravaProduto()
        Try
            Dim mensagem As String = ""
            If IsNumeric(txtCodigoLoja.Text) = False Then
                mensagem = "Informe a empresa da transferência. Operação cancelada."
            ElseIf txtDescricaoSetorEstoqueSolicitacao.Text = "" Then
                mensagem = "Informe o setor do estoque. Operação cancelada."
            ElseIf IsNumeric(txtCodigoProduto.Text) = False Or lblDescricaoProduto.Text = "" Then
                mensagem = "Informe o produto. Operação cancelada."
            ElseIf Val(Replace(txtQuantidade.Text, ",", ".")) <= 0 Then
                mensagem = "Informe a quantidade. Operação cancelada."
            End If
            If mensagem <> "" Then
                MsgBox(mensagem, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Try
                With Solicitacao()
                    .numero_solicitacao = IIf(IsNumeric(lblNumeroSolicitacaoTransferencia.Text), lblNumeroSolicitacaoTransferencia.Text, 0)
                    .data_base = dtpDataSolicitacao.DateTime.Date
                    .idloja_solicitacao = CDbl(txtCodigoLoja.Text)
                    .fantasia_solicitacao = txtLojaTransferencia.Text
                    .idsetor_estoque = txtCodigoSetorEstoque.Text
                    .setor_estoque = txtDescricaoSetorEstoqueSolicitacao.Text
                    .observacao = txtObservacao.Text
                    .codigo_produto = txtCodigoProduto.Text
                    .qtd_solicitada_compra = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
                    .qtd_solicitada_venda = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
                    .und_selecionado = 1
                    lblNumeroSolicitacaoTransferencia.Text = .GravaProduto()
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            txtLojaTransferencia.Enabled = False
            txtDescricaoSetorEstoqueSolicitacao.Enabled = False
            LimparCamposProduto()
            CarregaProdutosSolicitacao()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaProdutosSolicitacao()
        Try
            grdControlProdutosSolicitacao.DataSource = Nothing
            If IsNumeric(lblNumeroSolicitacaoTransferencia.Text) = False Then Exit Sub
            Solicitacao().numero_solicitacao = lblNumeroSolicitacaoTransferencia.Text
            grdControlProdutosSolicitacao.DataSource = SolicitacaoTransferencia.CarregaListaProdutosSolicitacao()
            AgrupamentoLista()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub AgrupamentoLista()
        AgrupaGrupoSubGrupo(grdViewProdutosSolicitacao, optAgrupamento.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Finishes the request, which then waits on the transfer screen to be served.
    ''' </summary>
    Private Sub FinalizarSolicitacao()
        Try
            If IsNumeric(lblNumeroSolicitacaoTransferencia.Text) = False Or grdViewProdutosSolicitacao.RowCount <= 0 Then
                MsgBox("Não existe solicitação com produtos para finalizar. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a finalização da solicitação Nº " & lblNumeroSolicitacaoTransferencia.Text & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Try
                With Solicitacao()
                    .numero_solicitacao = lblNumeroSolicitacaoTransferencia.Text
                    .idloja = txtCodigoLoja.Text
                    .VerificaPendenciaSolicitacao()
                    .data_base = dtpDataSolicitacao.DateTime.Date
                    .finalizaSolicitacao()
                End With
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the open or the focused pending request; on the finished tab the focused finished one
    ''' goes back to pending, unless a transfer already served it.
    ''' </summary>
    Private Sub ExcluirSolicitacao()
        Try
            Dim numero As String = lblNumeroSolicitacaoTransferencia.Text
            Dim realizada As Boolean = TabControlSolicitacaoTransferencia.SelectedTabPage Is tab_SolicitacaoTransferenciaRealizadas
            If TabControlSolicitacaoTransferencia.SelectedTabPage Is tab_SolicitacaoTransferenciaPendentes Then numero = NumeroFocado(grdViewSolicitacoesPendentes)
            If realizada Then numero = NumeroFocado(grdViewSolicitacoesRealizadas)
            If IsNumeric(numero) = False Then
                MsgBox("Selecione uma solicitação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox(IIf(realizada, "Deseja retornar a solicitação Nº ", "Deseja realmente excluir a solicitação Nº ") & numero & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Try
                Solicitacao().numero_solicitacao = numero
                If realizada Then SolicitacaoTransferencia.CancelaSolicitacao() Else SolicitacaoTransferencia.ExcluirSolicitacao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExcluirProduto()
        Try
            Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Solicitacao().numero_solicitacao = lblNumeroSolicitacaoTransferencia.Text
            SolicitacaoTransferencia.codigo_produto = dr("Código").ToString
            SolicitacaoTransferencia.ExcluirProdutoSolicitacao()
            CarregaProdutosSolicitacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a quantity typed in the grid; the line's requested total is recomputed.
    ''' </summary>
    Private Sub GravaAlteracaoGrid(ByVal rowHandle As Integer, ByVal coluna As String)
        Try
            Dim dr As DataRow = grdViewProdutosSolicitacao.GetDataRow(rowHandle)
            If IsNothing(dr) Then Exit Sub
            Dim qtdCompra As Double = IIf(IsNumeric(dr("Qtd. Compra").ToString), dr("Qtd. Compra"), 0)
            Dim qtdVenda As Double = IIf(IsNumeric(dr("Qtd. Venda").ToString), dr("Qtd. Venda"), 0)
            With Solicitacao()
                .numero_solicitacao = lblNumeroSolicitacaoTransferencia.Text
                .codigo_produto = dr("Código").ToString
                .qtd_solicitada_compra = qtdCompra
                .qtd_solicitada_venda = qtdVenda
                .qtd_geral = .calculaValorTotal(qtdCompra, qtdVenda, dr("Fator"))
                If coluna = "Qtd. Compra" Then .AlterarQuantidadeCompra() Else .AlterarQuantidadeVenda()
                grdViewProdutosSolicitacao.SetRowCellValue(rowHandle, "Qtd. Solicitada", .qtd_geral)
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub GravaObservacao()
        Try
            If IsNumeric(lblNumeroSolicitacaoTransferencia.Text) = False Then Exit Sub
            Solicitacao().numero_solicitacao = lblNumeroSolicitacaoTransferencia.Text
            SolicitacaoTransferencia.observacao = txtObservacao.Text
            SolicitacaoTransferencia.GravaObservacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function NumeroFocado(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As String
        Dim dr As DataRow = view.GetFocusedDataRow
        Return If(IsNothing(dr), "", dr("Nº Solicitação").ToString)
    End Function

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
            grdControlProdutosSolicitacoesPendentes.DataSource = Nothing
            If IsNumeric(NumeroFocado(grdViewSolicitacoesPendentes)) = False Then Exit Sub
            Solicitacao().numero_solicitacao = NumeroFocado(grdViewSolicitacoesPendentes)
            grdControlProdutosSolicitacoesPendentes.DataSource = SolicitacaoTransferencia.CarregaListaProdutosSolicitacaoPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaSolicitacoesRealizadas()
        Try
            grdControlSolicitacoesRealizadas.DataSource = Solicitacao().CarregaListaSolicitacoesRealizadas()
            CarregaProdutosSolicitacaoRealizada()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosSolicitacaoRealizada()
        Try
            grdControlProdutosSolicitacoesRealizadas.DataSource = Nothing
            If IsNumeric(NumeroFocado(grdViewSolicitacoesRealizadas)) = False Then Exit Sub
            Solicitacao().numero_solicitacao = NumeroFocado(grdViewSolicitacoesRealizadas)
            grdControlProdutosSolicitacoesRealizadas.DataSource = SolicitacaoTransferencia.CarregaListaProdutosSolicitacaoRealizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused pending request on the first tab.
    ''' </summary>
    Private Sub CarregaSolicitacaoPendente()
        Try
            If IsNumeric(NumeroFocado(grdViewSolicitacoesPendentes)) = False Then Exit Sub
            Solicitacao().numero_solicitacao = NumeroFocado(grdViewSolicitacoesPendentes)
            SolicitacaoTransferencia.CarregaInformacoesSolicitacao()
            With SolicitacaoTransferencia
                LimparCamposProduto()
                lblNumeroSolicitacaoTransferencia.Text = .numero_solicitacao
                dtpDataSolicitacao.DateTime = .data_base
                txtCodigoLoja.Text = .idloja_solicitacao
                txtLojaTransferencia.Text = .fantasia_solicitacao
                txtCodigoSetorEstoque.Text = .idsetor_estoque
                txtDescricaoSetorEstoqueSolicitacao.Text = .setor_estoque
                txtObservacao.Text = .observacao
            End With
            txtLojaTransferencia.Enabled = False
            txtDescricaoSetorEstoqueSolicitacao.Enabled = False
            CarregaProdutosSolicitacao()
            TabControlSolicitacaoTransferencia.SelectedTabPage = tab_SolicitacaoTransferencia
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub Imprimir()
        Try
            If grdViewProdutosSolicitacao.RowCount <= 0 Then Exit Sub
            FormataImpressaoRelatorio(grdControlProdutosSolicitacao, "Solicitação de Transferência Nº " & lblNumeroSolicitacaoTransferencia.Text, "Data: " & dtpDataSolicitacao.Text & " Empresa: " & txtLojaTransferencia.Text & " Setor: " & txtDescricaoSetorEstoqueSolicitacao.Text, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaSetorEstoque()
        If IsNumeric(txtCodigoLoja.Text) Then FormSetorEstoqueLoja = CDbl(txtCodigoLoja.Text)
        FormSetorEstoque = "ESTOQUE SOLICITACAO TRANSFERENCIA"
        frm_seleciona_setor_estoque.ShowDialog()
    End Sub

    Private Sub PesquisaLoja()
        FormSelecaoEmpresa = "EMPRESA SOLICITACAO TRANSFERENCIA"
        frm_seleciona_empresa.ShowDialog()
    End Sub

#End Region

#Region "Favoritos"

    Private Function Favorito() As cls_estoque_favorito_geral
        If IsNothing(estoqueFavoritos) Then estoqueFavoritos = New cls_estoque_favorito_geral
        estoqueFavoritos.idloja = Idloja
        estoqueFavoritos.numero_caixa = NumeroCaixa
        estoqueFavoritos.setorFavoritoestoque = SetorFavoritosEstoque.SOLICITACAO_TRANSFERENCIA
        Return estoqueFavoritos
    End Function

    Private Function FavoritoFocado() As String
        Dim dr As DataRow = grdViewFavoritos.GetFocusedDataRow
        Return If(IsNothing(dr), "", dr("Titulo").ToString)
    End Function

    Private Sub GravarFavoritos()
        Try
            If grdViewProdutosSolicitacao.RowCount <= 0 Or txtTitulo.Text = "" Then
                MsgBox("Informe um título e tenha produtos na solicitação. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            For Each dr As DataRow In CType(grdControlProdutosSolicitacao.DataSource, DataTable).Rows
                With Favorito()
                    .titulo = Trim(RemoveAcentos(UCase(txtTitulo.Text)))
                    .setor_estoque = txtDescricaoSetorEstoqueSolicitacao.Text
                    .codigo_produto = dr("Código").ToString
                    .descricao_produto = dr("Descrição").ToString
                    .qtd_compra = dr("Qtd. Compra").ToString
                    .und_compra = dr("Und. Compra").ToString
                    .qtd_venda = dr("Qtd. Venda").ToString
                    .und_venda = dr("Und. Venda").ToString
                    .Gravar()
                End With
            Next
            txtTitulo.Text = ""
            CarregaListaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaListaFavoritos()
        Try
            grdControlFavoritos.DataSource = Favorito().carregaListaFavoritos()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosFavorito()
        Try
            grdControlProdutosFavoritos.DataSource = Nothing
            If FavoritoFocado() = "" Then Exit Sub
            Favorito().titulo = FavoritoFocado()
            grdControlProdutosFavoritos.DataSource = estoqueFavoritos.CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the focused favourite's products into the request of the store and sector typed.
    ''' </summary>
    Private Sub CarregaFavoritoSolicitacao()
        Try
            If FavoritoFocado() = "" Then Exit Sub
            Favorito().titulo = FavoritoFocado()
            If txtDescricaoSetorEstoqueSolicitacao.Text = "" Then txtDescricaoSetorEstoqueSolicitacao.Text = estoqueFavoritos.CarregaEstoqueTitulo()
            TabControlSolicitacaoTransferencia.SelectedTabPage = tab_SolicitacaoTransferencia
            For Each item As DataRow In estoqueFavoritos.CarregaListaProdutosFavoritos().Rows
                txtCodigoProduto.Text = item("Código").ToString
                txtQtdCompra.Text = item("Qtd. Compra").ToString
                txtQtdVenda.Text = item("Qtd. Venda").ToString
                CalculaQuantidade()
                GravaProduto()
                If IsNumeric(txtCodigoProduto.Text) Then Exit For
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirFavorito()
        Try
            If FavoritoFocado() = "" Then Exit Sub
            If MsgBox("Deseja realmente excluir o favorito: " & FavoritoFocado() & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Favorito().titulo = FavoritoFocado()
            estoqueFavoritos.ExcluirFavorito()
            CarregaListaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProdutoFavorito()
        Try
            Dim dr As DataRow = grdViewProdutosFavoritos.GetFocusedDataRow
            If FavoritoFocado() = "" Or IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & dr("Código").ToString & " do favorito ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Favorito().titulo = FavoritoFocado()
            estoqueFavoritos.codigo_produto = dr("Código").ToString
            estoqueFavoritos.ExcluirProdutoFavorito()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_solicitacao_transferencia_estoque_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CriaEstruturaGrid()
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_solicitacao_transferencia_estoque_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnGravarProduto_Click(sender As Object, e As EventArgs) Handles btnGravarProduto.Click
        GravaProduto()
    End Sub

    Private Sub btnGravarFavoritos_Click(sender As Object, e As EventArgs) Handles btnGravarFavoritos.Click
        GravarFavoritos()
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Enter Then GravarFavoritos()
    End Sub

    Private Sub btnPesquisaSetorEstoque_Click(sender As Object, e As EventArgs) Handles btnPesquisaSetorEstoque.Click
        PesquisaSetorEstoque()
    End Sub

    Private Sub btnPesquisarLoja_Click(sender As Object, e As EventArgs) Handles btnPesquisarLoja.Click
        PesquisaLoja()
    End Sub

    Private Sub txtDescricaoSetorEstoqueSolicitacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoSetorEstoqueSolicitacao.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaSetorEstoque()
    End Sub

    Private Sub txtLojaTransferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLojaTransferencia.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaLoja()
    End Sub

    Private Sub txtObservacao_LostFocus(sender As Object, e As EventArgs) Handles txtObservacao.LostFocus
        GravaObservacao()
    End Sub

    Private Sub TabControlSolicitacaoTransferencia_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlSolicitacaoTransferencia.SelectedPageChanged
        If e.Page Is tab_SolicitacaoTransferenciaPendentes Then CarregaSolicitacoesPendentes()
        If e.Page Is tab_SolicitacaoTransferenciaRealizadas Then CarregaSolicitacoesRealizadas()
        If e.Page Is aba_SolicitacaoFavoritos Then CarregaListaFavoritos()
    End Sub

    Private Sub optAgrupamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optAgrupamento.SelectedIndexChanged
        AgrupamentoLista()
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto() Else lblDescricaoProduto.Text = ""
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormConsultaPadrao = "PRODUTO SOLICITACAO TRANSFERENCIA"
            frm_consulta_padrao.ShowDialog()
        End If
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoProduto_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyUp
        If e.KeyCode = Keys.Enter And IsNumeric(txtCodigoProduto.Text) Then txtQtdCompra.Focus()
    End Sub

    Private Sub txtQtdCompra_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdCompra.EditValueChanged
        CalculaQuantidade()
    End Sub

    Private Sub txtQtdVenda_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtdVenda.EditValueChanged
        CalculaQuantidade()
    End Sub

    Private Sub txtQtdCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdCompra.KeyPress
        If ProdutoEFracionado(lblUnidadeCompra.Text) Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdCompra.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdVenda.KeyPress
        If ProdutoFracionado Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQuantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidade.KeyPress
        If ProdutoFracionado Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidade.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdCompra_LostFocus(sender As Object, e As EventArgs) Handles txtQtdCompra.LostFocus
        If IsNumeric(txtQtdCompra.Text) Then txtQtdCompra.Text = FormataMoedaBrasil3CasasDecimais(txtQtdCompra.Text)
    End Sub

    Private Sub txtQtdVenda_LostFocus(sender As Object, e As EventArgs) Handles txtQtdVenda.LostFocus
        If IsNumeric(txtQtdVenda.Text) Then txtQtdVenda.Text = FormataMoedaBrasil3CasasDecimais(txtQtdVenda.Text)
    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdVenda.KeyDown
        If e.KeyCode = Keys.Enter Then txtQuantidade.Focus()
    End Sub

    Private Sub txtQuantidade_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidade.GotFocus
        txtQuantidade.SelectAll()
    End Sub

    Private Sub txtQuantidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidade.KeyDown
        If e.KeyCode = Keys.Enter Then GravaProduto()
    End Sub

    Private Sub txtQtdVendaObs_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        If ProdutoEFracionado(dr("Und. Venda").ToString) Then e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdCompraObj_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        If ProdutoEFracionado(dr("Und. Compra").ToString) Then e.KeyChar = ValidaValorMonetarioDigitacao(e, CType(sender, DevExpress.XtraEditors.TextEdit).Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdViewProdutosSolicitacao_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdViewProdutosSolicitacao.CellValueChanged
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then GravaAlteracaoGrid(e.RowHandle, e.Column.FieldName)
    End Sub

    Private Sub grdViewProdutosSolicitacao_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewProdutosSolicitacao.RowCellStyle
        If e.RowHandle < 0 Then Exit Sub
        If e.Column.FieldName = "Qtd. Compra" Or e.Column.FieldName = "Qtd. Venda" Then
            e.Appearance.BackColor = Color.LightYellow
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

    Private Sub grdControlProdutosSolicitacao_Click(sender As Object, e As EventArgs) Handles grdControlProdutosSolicitacao.Click
        Dim dr As DataRow = grdViewProdutosSolicitacao.GetFocusedDataRow
        If IsNothing(dr) Then Exit Sub
        txtCodigoProduto.Text = dr("Código").ToString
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

    Private Sub grdControlSolicitacoesPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaSolicitacaoPendente()
        If e.KeyCode = Keys.Delete Then ExcluirSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosSolicitacaoPendente()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesRealizadas.Click
        CarregaProdutosSolicitacaoRealizada()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesRealizadas.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirSolicitacao()
    End Sub

    Private Sub grdControlSolicitacoesRealizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesRealizadas.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaProdutosSolicitacaoRealizada()
    End Sub

    Private Sub grdControlFavoritos_Click(sender As Object, e As EventArgs) Handles grdControlFavoritos.Click
        CarregaProdutosFavorito()
    End Sub

    Private Sub grdControlFavoritos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlFavoritos.DoubleClick
        CarregaFavoritoSolicitacao()
    End Sub

    Private Sub btnCarregaFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        CarregaFavoritoSolicitacao()
    End Sub

    Private Sub btnExcluirFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirFavorito()
    End Sub

    Private Sub btnExcluirProdutoFavorito_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ExcluirProdutoFavorito()
    End Sub

#End Region

End Class
