Partial Public Class frm_transferencia_estoque
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas - Produto"

    ''' <summary>
    ''' Shows the product of the outgoing store, its units and the outgoing sector's stock on the
    ''' transfer date.
    ''' </summary>
    Private Sub PesquisaProduto()
        Try
            If IsNumeric(txtCodigoLojaSaida.Text) = False Or txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Informe a empresa e o estoque de saída. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoLojaSaida.Focus()
                Exit Sub
            End If
            produto.IdLojaCadastro = txtCodigoLojaSaida.Text
            Dim table As DataTable = produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), True)
            If table.Rows.Count <= 0 Then
                lblDescricaoProduto.Text = ""
                Exit Sub
            End If
            lblDescricaoProduto.Text = table.Rows(0)("descricao")
            lblFator.Text = table.Rows(0)("fator_conversao")
            lblUndCompra.Text = table.Rows(0)("und_compra")
            lblUndVenda.Text = table.Rows(0)("und_venda")
            ProdutoFracionadoCompra = ProdutoEFracionado(lblUndCompra.Text)
            ProdutoFracionadoVenda = ProdutoEFracionado(lblUndVenda.Text)
            historicoEstoque.Produto.IdLojaCadastro = txtCodigoLojaSaida.Text
            historicoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
            historicoEstoque.Produto.SetorEstoque = txtDescricaoEstoqueSaida.Text
            historicoEstoque.Data.DataEstoque = dtpDataTranferencia.EditValue
            If historicoEstoque.ObterQuantidadeProduto(True) Then
                Qtd_Venda_Anterior = historicoEstoque.Produto.QtdUndVenda
                Qtd_Compra_Anterior = historicoEstoque.Produto.QtdUndCompra
            Else
                Qtd_Venda_Anterior = 0
                Qtd_Compra_Anterior = 0
            End If
            lblQuantidadeEstoqueAtual.Text = FormataMoedaBrasil3CasasDecimais(Qtd_Venda_Anterior)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub LimpaCamposProduto()
        txtCodigoProduto.Text = ""
        lblDescricaoProduto.Text = ""
        lblFator.Text = ""
        lblUndCompra.Text = ""
        lblUndVenda.Text = ""
        lblQuantidadeEstoqueAtual.Text = ""
        txtQtdCompra.Text = ""
        txtQtdVenda.Text = ""
        lblTotalQtd.Text = ""
    End Sub

    ''' <summary>
    ''' Quantity transferred in sale units: sale units typed plus purchase units times the factor.
    ''' </summary>
    Private Sub CalculaTotalQtd()
        Dim qtdCompra As Decimal = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
        Dim qtdVenda As Decimal = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
        Dim fator As Decimal = IIf(IsNumeric(lblFator.Text), lblFator.Text, 1)
        lblTotalQtd.Text = qtdVenda + (qtdCompra * fator)
    End Sub

    Private Sub CalculaValorTotalTransferencia()
        Try
            grdViewProdutosTransferencia.UpdateTotalSummary()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Groups the transfer's products as chosen: list, group, subgroup or both.
    ''' </summary>
    Private Sub CarregaModoVisualizacao()
        AgrupaGrupoSubGrupo(grdViewProdutosTransferencia, cmbListagem.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Puts the product of the focused line into the fields.
    ''' </summary>
    Private Sub CarregaLinhaSelecionada()
        Try
            Dim dr As DataRow = grdViewProdutosTransferencia.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtCodigoProduto.Text = dr("Código").ToString
            txtQtdCompra.Text = dr("Qtd. Compra").ToString
            txtQtdVenda.Text = dr("Qtd. Venda").ToString
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExcluirProduto()
        Try
            Dim dr As DataRow = grdViewProdutosTransferencia.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            transferenciaMercadoria = New cls_transferencia_estoque
            transferenciaMercadoria.ExcluirProduto(CDbl(dr("Id")))
            CarregaInformacoesGridProdutosTransferencia()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts every product of the outgoing store (or those with stock in the outgoing sector) into the
    ''' transfer with no quantity, for the quantities to be typed in the grid.
    ''' </summary>
    Private Sub CarregaTodosProdutos(ByVal somenteComEstoque As Boolean)
        Try
            If IsNumeric(txtCodigoLojaSaida.Text) = False Or IsNumeric(txtCodigoLojaEntrada.Text) = False Or txtDescricaoEstoqueSaida.Text = "" Or txtDescricaoEstoqueEntrada.Text = "" Then
                MsgBox("Informe as empresas e os estoques de saída e entrada. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim produtos As DataTable = ConsultaMysqlParametros("select codigo from gw_produto where excluido=0 and idloja=@p0 order by descricao", txtCodigoLojaSaida.Text)
            For Each dr As DataRow In produtos.Rows
                txtCodigoProduto.Text = dr("codigo").ToString
                If somenteComEstoque AndAlso Val(Qtd_Venda_Anterior) <= 0 Then Continue For
                If GravaProdutoSemQtd() = False Then Exit For
            Next
            LimpaCamposProduto()
            CarregaInformacoesGridProdutosTransferencia()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the product in the fields with a zero quantity (Gravar refuses zero), keeping the stock
    ''' of both sides, for the quantity to be typed in the grid.
    ''' </summary>
    Private Function GravaProdutoSemQtd() As Boolean
        Try
            Dim tabela As DataTable = produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), True)
            If tabela.Rows.Count = 0 Then Return True
            transferenciaMercadoria = New cls_transferencia_estoque
            With transferenciaMercadoria
                .idloja = Idloja
                .numero_caixa = NumeroCaixa
                .idloja_saida = txtCodigoLojaSaida.Text
                .fantasia_saida = txtDescricaoLojaSaida.Text
                .setor_saida = txtDescricaoEstoqueSaida.Text
                .idloja_entrada = txtCodigoLojaEntrada.Text
                .fantasia_entrada = txtDescricaoLojaEntrada.Text
                .setor_entrada = txtDescricaoEstoqueEntrada.Text
                .data_base = dtpDataTranferencia.EditValue
                .plano_conta1 = tabela.Rows(0)("plano1_compras")
                .plano_conta2 = tabela.Rows(0)("plano2_compras")
                .plano_conta3 = tabela.Rows(0)("plano3_compras")
                .plano_conta4 = tabela.Rows(0)("plano4_compras")
                .grupo = tabela.Rows(0)("grupo")
                .subgrupo = tabela.Rows(0)("subgrupo")
                .codigo_produto = txtCodigoProduto.Text
                .descricao = tabela.Rows(0)("descricao")
                .preco_compra = tabela.Rows(0)("preco_compra")
                .preco_venda = tabela.Rows(0)("valor_venda")
                .und_venda = tabela.Rows(0)("und_venda")
                .und_compra = tabela.Rows(0)("und_compra")
                .fator_venda = 1
                .fator_compra = tabela.Rows(0)("fator_conversao")
                .estoque_fator_venda_anterior = Val(Qtd_Venda_Anterior)
                .estoque_fator_compra_anterior = Val(Qtd_Compra_Anterior)
                .estoque_fator_venda_atual = Val(Qtd_Venda_Anterior)
                .estoque_fator_compra_atual = Val(Qtd_Compra_Anterior)
                .observacao = txtObservacao.Text
                .und_selecionado = 1
                .QtdTotal = 0
                lblNumeroTranferenciaMercadoria.Text = .Gravar(lblNumeroTranferenciaMercadoria.Text)
            End With
            Return IsNumeric(lblNumeroTranferenciaMercadoria.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    Private Sub ExcluirSemQtd()
        Try
            If IsNumeric(lblNumeroTranferenciaMercadoria.Text) = False Then Exit Sub
            transferenciaMercadoria = New cls_transferencia_estoque
            transferenciaMercadoria.idloja = txtCodigoLojaSaida.Text
            transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text
            transferenciaMercadoria.ExcluiProdutoSemQtd()
            CarregaInformacoesGridProdutosTransferencia()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Rotinas - Transferência"

    ''' <summary>
    ''' Finishes the transfer: the goods leave the outgoing store's sector and enter the receiving
    ''' store's sector in the stock history, on the transfer date.
    ''' </summary>
    Private Sub FinalizarTransferencia()
        Try
            If IsNumeric(lblNumeroTranferenciaMercadoria.Text) = False Or grdViewProdutosTransferencia.RowCount <= 0 Then
                MsgBox("Não existe transferência com produtos para finalizar. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            transferenciaMercadoria = New cls_transferencia_estoque
            transferenciaMercadoria.idloja = txtCodigoLojaSaida.Text
            transferenciaMercadoria.idloja_saida = txtCodigoLojaSaida.Text
            transferenciaMercadoria.numero_transferencia = lblNumeroTranferenciaMercadoria.Text
            Try
                If Not transferenciaMercadoria.VerificaPendenciaProduto() Then
                    MsgBox(transferenciaMercadoria.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            If MsgBox("Você confirma a finalização da transferência Nº " & lblNumeroTranferenciaMercadoria.Text & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub

            Me.Enabled = False
            Try
                vTableQtdEstoqueAnteriorEntrada = New DataTable
                vTableQtdEstoqueAnteriorEntrada.Columns.Add("codigo_produto", GetType(Double))
                vTableQtdEstoqueAnteriorEntrada.Columns.Add("estoque_venda_anterior", GetType(Double))
                For Each dr As DataRow In transferenciaMercadoria.PesquisaTransferencia().Rows
                    Dim numero As String = dr("numero_transferencia").ToString
                    MovimentaEstoque(dr, dr("idloja_saida"), dr("setor_saida"), OperadorEstoque.SAIDA, "Transferência de Estoque Saída Nº: " & numero)
                    MovimentaEstoque(dr, dr("idloja_entrada"), dr("setor_entrada"), OperadorEstoque.ENTRADA, "Transferência de Estoque Entrada Nº: " & numero)
                Next
                transferenciaMercadoria.FinalizaTransferencia(CDbl(lblNumeroTranferenciaMercadoria.Text), txtObservacao.Text)
            Catch ex As Exception
                Me.Enabled = True
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Me.Enabled = True
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
            Novo()
            CarregaInformacoesGridTransferenciasPendentes()
        Catch ex As Exception
            Me.Enabled = True
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one product line of the transfer into a store sector's stock history.
    ''' </summary>
    Private Sub MovimentaEstoque(ByVal dr As DataRow, ByVal idLoja As Object, ByVal setor As String, ByVal operador As OperadorEstoque, ByVal descricao As String)
        With historicoEstoque
            .Produto.IdLojaCadastro = idLoja
            .Produto.CodigoProduto = dr("codigo_produto")
            .Produto.SetorEstoque = setor
            .Produto.QtdUndVenda = dr("qtdinformada_fator_venda")
            .Produto.QtdUndCompra = dr("qtdinformada_fator_compra")
            .Produto.QtdTotalVendaInformada = dr("qtd_geral")
            .Produto.QtdTotalCompraInformada = CDbl(dr("qtd_geral")) / IIf(CDbl(dr("fator_compra")) > 0, CDbl(dr("fator_compra")), 1)
            .DadosEstoque.NumeroReferencia = dr("numero_transferencia")
            .DadosEstoque.OperadorEstoque = operador
            .DadosEstoque.SetorOperacao = SetorOperacao.PRODUTO_TRANSFERENCIA
            .DadosEstoque.SetorPerdaConsumo = ""
            .Data.DataEstoque = dr("data_base")
            If operador = OperadorEstoque.ENTRADA AndAlso .ObterQuantidadeProduto(True) Then vTableQtdEstoqueAnteriorEntrada.Rows.Add(dr("codigo_produto"), .Produto.QtdUndVenda)
            .Produto.QtdUndVenda = dr("qtdinformada_fator_venda")
            .DadosEstoque.DescricaoOperacao = descricao & vbNewLine & "Data Operação: " & Date.Now & " Data Estoque: " & dr("data_base") & vbNewLine & "Operador: " & NomeUsuarioAbertura
            .GravaProdutoEstoqueNovo()
        End With
    End Sub

    ''' <summary>
    ''' Opens a pending transfer on the first tab.
    ''' </summary>
    Private Sub CarregaTransferenciaPendente()
        Try
            Dim dr As DataRow = grdViewTransferenciasPendentes.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            transferenciaMercadoria = New cls_transferencia_estoque
            transferenciaMercadoria.idloja = Idloja
            transferenciaMercadoria.numero_transferencia = dr("Nº de Transferência").ToString
            Dim itens As DataTable = transferenciaMercadoria.PesquisaTransferencia()
            If itens.Rows.Count = 0 Then Exit Sub
            Dim item As DataRow = itens.Rows(0)
            Novo()
            lblNumeroTranferenciaMercadoria.Text = item("numero_transferencia").ToString
            dtpDataTranferencia.EditValue = item("data_base")
            txtCodigoLojaSaida.Text = item("idloja_saida").ToString
            txtDescricaoLojaSaida.Text = item("fantasia_saida").ToString
            txtDescricaoEstoqueSaida.Text = item("setor_saida").ToString
            txtCodigoLojaEntrada.Text = item("idloja_entrada").ToString
            txtDescricaoLojaEntrada.Text = item("fantasia_entrada").ToString
            txtDescricaoEstoqueEntrada.Text = item("setor_entrada").ToString
            txtObservacao.Text = item("observacao").ToString
            SetorEstoque.idLojaCadastro = txtCodigoLojaSaida.Text
            SetorEstoque.CarregaSetorEstoqueDescricao(txtDescricaoEstoqueSaida.Text)
            txtCodigoEstoqueSaida.Text = SetorEstoque.codigoSetorEstoque
            SetorEstoque.idLojaCadastro = txtCodigoLojaEntrada.Text
            SetorEstoque.CarregaSetorEstoqueDescricao(txtDescricaoEstoqueEntrada.Text)
            txtCodigoEstoqueEntrada.Text = SetorEstoque.codigoSetorEstoque
            HabilitaCabecalho(False)
            CarregaInformacoesGridProdutosTransferencia()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub HabilitaCabecalho(ByVal habilitar As Boolean)
        txtDescricaoLojaSaida.Enabled = habilitar
        txtDescricaoEstoqueSaida.Enabled = habilitar
        txtDescricaoLojaEntrada.Enabled = habilitar
        txtDescricaoEstoqueEntrada.Enabled = habilitar
        btnPesquisaEmpresaSaida.Enabled = habilitar
        btnPesquisaEstoqueSaida.Enabled = habilitar
        btnPesquisaEmpresaEntrada.Enabled = habilitar
        btnPesquisaEstoqueEntrega.Enabled = habilitar
    End Sub

    Private Sub CarregaInformacoesGridTransferenciasRealizadas()
        Try
            Dim consulta As New cls_transferencia_estoque
            consulta.idloja = Idloja
            grdControlTransferenciasRealizadas.DataSource = consulta.CarregaListaTransferenciasRealizadas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaInformacoesgrdProdutosTransferenciasRealizadas()
        Try
            grdControlProdutosTransferenciasRealizadas.DataSource = Nothing
            Dim dr As DataRow = grdViewTransferenciasRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Dim consulta As New cls_transferencia_estoque
            consulta.idloja = dr("Codigo Empresa Saida")
            grdControlProdutosTransferenciasRealizadas.DataSource = consulta.CarregaListaProdutosTransferenciasRealizadas(dr("Nº de Transferência"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ImprimirTransferenciaFinalizada()
        Try
            Dim dr As DataRow = grdViewTransferenciasRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Selecione uma transferência realizada. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim consulta As New cls_transferencia_estoque
            consulta.idloja = dr("Codigo Empresa Saida")
            consulta.numero_transferencia = dr("Nº de Transferência")
            consulta.ImprimirTransferenciaFinalizada(vTableQtdEstoqueAnteriorEntrada)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Rotinas - Solicitações e favoritos"

    Private Sub CarregaSolicitacoesTransferencia()
        Try
            solicitacaoTransferencia = New cls_solicitacao_transferencia_estoque
            grdControlSolicitacoesRealizadas.DataSource = solicitacaoTransferencia.CarregaListaSolicitacoesRealizadasTransferencia()
            CarregaInformacoesgrdProdutosSolicitacoesPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaInformacoesgrdProdutosSolicitacoesPendentes()
        Try
            grdControlProdutosSolicitacoesRealizadas.DataSource = Nothing
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            solicitacaoTransferencia = New cls_solicitacao_transferencia_estoque
            solicitacaoTransferencia.numero_solicitacao = dr("Nº Solicitação")
            grdControlProdutosSolicitacoesRealizadas.DataSource = solicitacaoTransferencia.CarregaListaProdutosSolicitacaoRealizadasTransferencia()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Serves the focused transfer request: its products go out of the outgoing store and sector
    ''' typed on the first tab into the store and sector that asked for them.
    ''' </summary>
    Private Sub CarregaSolicitacaoTransferencia()
        Try
            Dim dr As DataRow = grdViewSolicitacoesRealizadas.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If IsNumeric(txtCodigoLojaSaida.Text) = False Or txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Informe a empresa e o estoque de saída na aba da transferência. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                TabControlTranferencia.SelectedTabPage = aba_tranferencia
                Exit Sub
            End If
            Dim numero As Double = dr("Nº Solicitação")
            Dim destino As DataTable = ConsultaMysqlParametros("select idloja_solicitacao, fantasia_solicitacao, idsetor_estoque, setor_estoque from gw_estoque_transferencia_solicitacao where excluido=0 and finalizado=1 and gerado=0 and numero_solicitacao=@p0 limit 1", numero)
            If destino.Rows.Count = 0 Then Exit Sub
            If MsgBox("Gerar a transferência da solicitação Nº " & numero & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            txtCodigoLojaEntrada.Text = destino.Rows(0)("idloja_solicitacao").ToString
            txtDescricaoLojaEntrada.Text = destino.Rows(0)("fantasia_solicitacao").ToString
            txtCodigoEstoqueEntrada.Text = destino.Rows(0)("idsetor_estoque").ToString
            txtDescricaoEstoqueEntrada.Text = destino.Rows(0)("setor_estoque").ToString
            TabControlTranferencia.SelectedTabPage = aba_tranferencia
            solicitacaoTransferencia = New cls_solicitacao_transferencia_estoque
            solicitacaoTransferencia.numero_solicitacao = numero
            For Each item As DataRow In solicitacaoTransferencia.CarregaListaProdutosSolicitacaoRealizadasTransferencia().Rows
                txtCodigoProduto.Text = item("Código").ToString
                txtQtdCompra.Text = item("Qtd. Compra").ToString
                txtQtdVenda.Text = item("Qtd. Venda").ToString
                CalculaTotalQtd()
                If Gravar() = False Then Exit Sub
            Next
            With solicitacaoTransferencia
                .transferencia_numero = CDbl(lblNumeroTranferenciaMercadoria.Text)
                .transferencia_idloja = CDbl(txtCodigoLojaSaida.Text)
                .transferencia_fantasia = txtDescricaoLojaSaida.Text
                .transferencia_idestoque = txtCodigoEstoqueSaida.Text
                .transferencia_setor_estoque = txtDescricaoEstoqueSaida.Text
                .AlteraGerado()
            End With
            CarregaInformacoesGridProdutosTransferencia()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function Favorito() As cls_estoque_favorito_geral
        If IsNothing(estoqueFavorito) Then estoqueFavorito = New cls_estoque_favorito_geral
        estoqueFavorito.idloja = Idloja
        estoqueFavorito.numero_caixa = NumeroCaixa
        estoqueFavorito.setorFavoritoestoque = SetorFavoritosEstoque.TRANSFERENCIA_ESTOQUE
        Return estoqueFavorito
    End Function

    Private Function FavoritoFocado() As String
        Dim dr As DataRow = grdViewFavoritos.GetFocusedDataRow
        Return If(IsNothing(dr), "", dr("Titulo").ToString)
    End Function

    ''' <summary>
    ''' Keeps every product of the open transfer, with its quantities, under the title typed.
    ''' </summary>
    Private Sub GravarFavoritos()
        Try
            If grdViewProdutosTransferencia.RowCount <= 0 Or txtTituloFavorito.Text = "" Then
                MsgBox("Informe um título e tenha produtos na transferência. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            For Each dr As DataRow In CType(grdControlProdutosTransferencia.DataSource, DataTable).Rows
                With Favorito()
                    .titulo = Trim(RemoveAcentos(UCase(txtTituloFavorito.Text)))
                    .setor_estoque = txtDescricaoEstoqueSaida.Text
                    .codigo_produto = dr("Código").ToString
                    .descricao_produto = dr("Descrição").ToString
                    .qtd_compra = dr("Qtd. Compra").ToString
                    .und_compra = dr("Und. Compra").ToString
                    .qtd_venda = dr("Qtd. Venda").ToString
                    .und_venda = dr("Und. Venda").ToString
                    .Gravar()
                End With
            Next
            txtTituloFavorito.Text = ""
            CarregaListaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaListaFavoritos()
        Try
            grdControlFavoritos.DataSource = Favorito().carregaListaFavoritos()
            CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaListaProdutosFavoritos()
        Try
            grdControlProdutosFavoritos.DataSource = Nothing
            If FavoritoFocado() = "" Then Exit Sub
            Favorito().titulo = FavoritoFocado()
            grdControlProdutosFavoritos.DataSource = estoqueFavorito.CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the focused favourite's products and quantities into the transfer between the stores and
    ''' sectors typed on the first tab.
    ''' </summary>
    Private Sub GravaFavoritoTransferencia()
        Try
            If FavoritoFocado() = "" Then Exit Sub
            If IsNumeric(txtCodigoLojaSaida.Text) = False Or IsNumeric(txtCodigoLojaEntrada.Text) = False Or txtDescricaoEstoqueSaida.Text = "" Or txtDescricaoEstoqueEntrada.Text = "" Then
                MsgBox("Informe as empresas e os estoques de saída e entrada. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                TabControlTranferencia.SelectedTabPage = aba_tranferencia
                Exit Sub
            End If
            Favorito().titulo = FavoritoFocado()
            TabControlTranferencia.SelectedTabPage = aba_tranferencia
            For Each item As DataRow In estoqueFavorito.CarregaListaProdutosFavoritos().Rows
                txtCodigoProduto.Text = item("Código").ToString
                txtQtdCompra.Text = item("Qtd. Compra").ToString
                txtQtdVenda.Text = item("Qtd. Venda").ToString
                CalculaTotalQtd()
                If Gravar() = False Then Exit Sub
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
            estoqueFavorito.ExcluirFavorito()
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
            estoqueFavorito.codigo_produto = dr("Código").ToString
            estoqueFavorito.ExcluirProdutoFavorito()
            CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub frm_transferencia_estoque_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblEmpresa.Caption = NomeFantasia
            CriaEstruturaGrid()
            Novo()
            CarregaInformacoesGridTransferenciasPendentes()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_transferencia_estoque_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F3 : Novo()
            Case Keys.F5 : FinalizarTransferencia()
            Case Keys.F8 : ExcluirTransferencia()
            Case Keys.Escape : Voltar()
        End Select
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizarTransferencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarTransferencia.ItemClick
        FinalizarTransferencia()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirTransferencia()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub btnAdicionarProdutoTranferencia_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoTranferencia.Click
        Gravar()
    End Sub

    Private Sub TabControlTranferencia_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlTranferencia.SelectedPageChanged
        If e.Page Is aba_transferenciaPendentes Then CarregaInformacoesGridTransferenciasPendentes()
        If e.Page Is aba_solicitacacoesPendentes Then CarregaSolicitacoesTransferencia()
        If e.Page Is aba_Favorito Then CarregaListaFavoritos()
        If e.Page Is aba_transferenciasRealizadas Then
            CarregaInformacoesGridTransferenciasRealizadas()
            CarregaInformacoesgrdProdutosTransferenciasRealizadas()
        End If
    End Sub

    Private Sub PesquisaEmpresa(ByVal chave As String)
        FormSelecaoEmpresa = chave
        frm_seleciona_empresa.ShowDialog()
    End Sub

    Private Sub PesquisaEstoque(ByVal chave As String, ByVal loja As String)
        If IsNumeric(loja) = False Then
            MsgBox("Informe a empresa. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        FormSetorEstoqueLoja = CDbl(loja)
        FormSetorEstoque = chave
        frm_seleciona_setor_estoque.ShowDialog()
    End Sub

    Private Sub btnPesquisaEmpresaSaida_Click(sender As Object, e As EventArgs) Handles btnPesquisaEmpresaSaida.Click
        PesquisaEmpresa("TRANSFERENCIA EMPRESA SAIDA")
    End Sub

    Private Sub btnPesquisaEmpresaEntrada_Click(sender As Object, e As EventArgs) Handles btnPesquisaEmpresaEntrada.Click
        PesquisaEmpresa("TRANSFERENCIA EMPRESA ENTRADA")
    End Sub

    Private Sub btnPesquisaEstoqueSaida_Click(sender As Object, e As EventArgs) Handles btnPesquisaEstoqueSaida.Click
        PesquisaEstoque("ESTOQUE SAIDA TRANFERENCIA", txtCodigoLojaSaida.Text)
    End Sub

    Private Sub btnPesquisaEstoqueEntrega_Click(sender As Object, e As EventArgs) Handles btnPesquisaEstoqueEntrega.Click
        PesquisaEstoque("ESTOQUE ENTRADA TRANFERENCIA", txtCodigoLojaEntrada.Text)
    End Sub

    Private Sub txtDescricaoLojaSaida_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoLojaSaida.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEmpresa("TRANSFERENCIA EMPRESA SAIDA")
    End Sub

    Private Sub txtDescricaoLojaEntrada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoLojaEntrada.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEmpresa("TRANSFERENCIA EMPRESA ENTRADA")
    End Sub

    Private Sub txtDescricaoEstoqueSaida_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueSaida.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque("ESTOQUE SAIDA TRANFERENCIA", txtCodigoLojaSaida.Text)
    End Sub

    Private Sub txtDescricaoEstoqueEntrada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueEntrada.KeyDown
        If e.KeyCode = Keys.F2 Then PesquisaEstoque("ESTOQUE ENTRADA TRANFERENCIA", txtCodigoLojaEntrada.Text)
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto() Else lblDescricaoProduto.Text = ""
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormConsultaPadraoLoja = txtCodigoLojaSaida.Text
            FormConsultaPadrao = "PRODUTO TRANSFERENCIA"
            frm_consulta_padrao.ShowDialog()
        End If
        If e.KeyCode = Keys.Enter And IsNumeric(txtCodigoProduto.Text) Then txtQtdCompra.Focus()
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQtdVenda_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQtdVenda.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub txtQtdVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtdVenda.KeyPress
        If ProdutoFracionadoVenda Then e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtdVenda.Text) Else e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlProdutosTransferencia_Click(sender As Object, e As EventArgs) Handles grdControlProdutosTransferencia.Click
        CarregaLinhaSelecionada()
    End Sub

    Private Sub grdControlProdutosTransferencia_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosTransferencia.KeyUp
        If e.KeyCode = Keys.Delete Then ExcluirProduto()
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaLinhaSelecionada()
    End Sub

    Private Sub grdControlTransferenciasPendentes_Click(sender As Object, e As EventArgs) Handles grdControlTransferenciasPendentes.Click
        CarregaInformacoesGridProdutosTransferenciaPendenteSelecionada()
    End Sub

    Private Sub grdControlTransferenciasPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlTransferenciasPendentes.DoubleClick
        CarregaTransferenciaPendente()
    End Sub

    Private Sub grdControlTransferenciasPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTransferenciasPendentes.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then CarregaInformacoesGridProdutosTransferenciaPendenteSelecionada()
        If e.KeyCode = Keys.Enter Then CarregaTransferenciaPendente()
        If e.KeyCode = Keys.Delete Then ExcluirTransferencia()
    End Sub

    Private Sub grdControlTransferenciasRealizadas_Click(sender As Object, e As EventArgs) Handles grdControlTransferenciasRealizadas.Click
        CarregaInformacoesgrdProdutosTransferenciasRealizadas()
    End Sub

#End Region

End Class
