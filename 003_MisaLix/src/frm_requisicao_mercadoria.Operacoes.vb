Partial Public Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas - Requisição"

    ''' <summary>
    ''' A requisition moves goods out of one stock sector: into another sector (SAIDA) or out as
    ''' consumption or loss (CONSUMO, PERDA) of a consumption/loss sector.
    ''' </summary>
    Private Sub CarregaCombos()
        Try
            cboTipoOperacao.Properties.Items.Clear()
            cboTipoOperacao.Properties.Items.AddRange(New Object() {"SAIDA", "CONSUMO", "PERDA"})
            cmbSetorConsumoPerda.Properties.Items.Clear()
            setorRequisicao.IdLojaCadastro = Idloja
            For Each dr As DataRow In setorRequisicao.CarregaInformacoesGrid().Rows
                cmbSetorConsumoPerda.Properties.Items.Add(dr("Descrição"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function NovaRequisicao() As cls_requisicao_estoque
        requisicao = New cls_requisicao_estoque
        requisicao.DadosGerais.IdLojaCadastro = Idloja
        Return requisicao
    End Function

    Private Sub Novo()
        Try
            NovaRequisicao()
            lblNumeroRequisicao.Text = ""
            txtDescricaoEstoqueSaida.Text = ""
            txtDescricaoEstoqueEntrada.Text = ""
            txtObservacao.Text = ""
            txtCodigoOperador.Text = ""
            lblNomeOperador.Text = ""
            cmbSetorConsumoPerda.Text = ""
            dtpDataRequisicao.DateTime = Date.Now
            cboTipoOperacao.SelectedIndex = 0
            LimpaCamposProduto()
            HabilitaCabecalho(True)
            grdControlProdutos.DataSource = Nothing
            CarregaRequisicoesPendentes()
            TabControlRequisicaoMercadoria.SelectedTabPage = aba_requisicao
            txtDescricaoEstoqueSaida.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The heading (sectors, operation, date, requester) is locked once the requisition holds a product.
    ''' </summary>
    Private Sub HabilitaCabecalho(ByVal habilitar As Boolean)
        txtDescricaoEstoqueSaida.Enabled = habilitar
        cboTipoOperacao.Enabled = habilitar
        dtpDataRequisicao.Enabled = habilitar
        txtCodigoOperador.Enabled = habilitar
        HabilitaTipoOperacao()
    End Sub

    ''' <summary>
    ''' SAIDA asks for the receiving sector; CONSUMO and PERDA for the consumption/loss sector.
    ''' </summary>
    Private Sub HabilitaTipoOperacao()
        Dim saida As Boolean = (cboTipoOperacao.Text = "SAIDA")
        txtDescricaoEstoqueEntrada.Enabled = saida
        cmbSetorConsumoPerda.Enabled = Not saida And cboTipoOperacao.Enabled
        If saida Then cmbSetorConsumoPerda.Text = "" Else txtDescricaoEstoqueEntrada.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the heading of the screen into the requisition object.
    ''' </summary>
    Private Sub CarregaDadosGerais()
        With requisicao.DadosGerais
            .IdLojaCadastro = Idloja
            .NumeroRequisicao = lblNumeroRequisicao.Text
            .DataRequisicao = dtpDataRequisicao.DateTime.Date
            .EstoqueSaida = txtDescricaoEstoqueSaida.Text
            .EstoqueEntrada = txtDescricaoEstoqueEntrada.Text
            .SetorRequisicao = cboTipoOperacao.Text
            .SetorConsumoPerda = cmbSetorConsumoPerda.Text
            .CodigoOperadorSolicitanta = txtCodigoOperador.Text
            .NomeOperadorSolicitante = lblNomeOperador.Text
        End With
    End Sub

    Private Function ValidaCabecalho() As Boolean
        Dim mensagem As String = ""
        If txtDescricaoEstoqueSaida.Text = "" Then
            mensagem = "Informe o estoque de saída. Operação cancelada."
        ElseIf cboTipoOperacao.Text = "" Then
            mensagem = "Informe o tipo da operação. Operação cancelada."
        ElseIf cboTipoOperacao.Text = "SAIDA" And txtDescricaoEstoqueEntrada.Text = "" Then
            mensagem = "Informe o estoque de entrada. Operação cancelada."
        ElseIf cboTipoOperacao.Text <> "SAIDA" And cmbSetorConsumoPerda.Text = "" Then
            mensagem = "Informe o setor de consumo/perda. Operação cancelada."
        End If
        If mensagem = "" Then Return True
        MsgBox(mensagem, MsgBoxStyle.Critical, "Gw")
        Return False
    End Function

    ''' <summary>
    ''' Saves the product in the fields into the open requisition (a new number when none is open).
    ''' The quantity goes in sale units and must be in the outgoing sector's stock.
    ''' </summary>
    Private Sub GravaProduto()
        Try
            If ValidaCabecalho() = False Then Exit Sub
            If IsNumeric(txtCodigoProduto.Text) = False Then
                MsgBox("Informe o produto. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoProduto.Focus()
                Exit Sub
            End If
            Dim qtdCompra As Decimal = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
            Dim qtdVenda As Decimal = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
            Dim fator As Decimal = IIf(IsNumeric(lblFatorProduto.Text), lblFatorProduto.Text, 1)
            Try
                CarregaDadosGerais()
                With requisicao.Produto
                    .CodigoProduto = txtCodigoProduto.Text
                    .QtdCompra = qtdCompra
                    .QtdVenda = qtdVenda
                    .QtdTotalVenda = qtdVenda + (qtdCompra * fator)
                    .QtdInfomada = .QtdTotalVenda
                    .UnidadeSelecionada = UnidadeProduto.VENDA
                    .ObsRequicao = txtObservacao.Text
                End With
                requisicao.GravaProduto(True)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            lblNumeroRequisicao.Text = requisicao.DadosGerais.NumeroRequisicao
            HabilitaCabecalho(False)
            LimpaCamposProduto()
            CarregaProdutos()
            CarregaRequisicoesPendentes()
            txtCodigoProduto.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaProdutos()
        Try
            grdControlProdutos.DataSource = Nothing
            If IsNumeric(lblNumeroRequisicao.Text) = False Then Exit Sub
            requisicao.DadosGerais.IdLojaCadastro = Idloja
            requisicao.DadosGerais.NumeroRequisicao = lblNumeroRequisicao.Text
            grdControlProdutos.DataSource = requisicao.CarregaInformacoesGridProdutoLancamento()
            AgrupamentoLista()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Finishes the requisition: the stock history takes the movement and a request it came from is served.
    ''' </summary>
    Private Sub FinalizaRequisicao()
        Try
            If IsNumeric(lblNumeroRequisicao.Text) = False Or grdViewProdutos.RowCount <= 0 Then
                MsgBox("Não existe requisição com produtos para finalizar. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Try
                CarregaDadosGerais()
                If requisicao.VerificaPendenciaRequisicao() Then
                    MsgBox("Requisição com pendências:" & requisicao.DadosGerais.Ocorrencia, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            If MsgBox("Você confirma a finalização da requisição Nº : " & lblNumeroRequisicao.Text & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbNo Then Exit Sub
            Try
                requisicao.Produto.ObsRequicao = txtObservacao.Text
                requisicao.DadosGerais.NumeroSolicitacao = requisicao.carregaSolicitacaoRequisicao()
                requisicao.DadosGerais.UtilitariosBarra = utilitario
                utilitario.BarraProgressoInicializa(Me)
                requisicao.FinalizarRequisicao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Finally
                utilitario.BarraProgressoFecha()
            End Try
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the open or the focused pending requisition; on the finished tab the focused finished
    ''' one, whose stock movement is undone.
    ''' </summary>
    Private Sub ExcluirRequisicao()
        Try
            Dim numero As String = lblNumeroRequisicao.Text
            Dim realizada As Boolean = TabControlRequisicaoMercadoria.SelectedTabPage Is Aba_Realizadas
            If TabControlRequisicaoMercadoria.SelectedTabPage Is aba_requisicaopendentes Then numero = ValorFocado(grdViewRequisicoesMercadoriaPendentes, "Nº de Requisição")
            If realizada Then numero = ValorFocado(grdViewRealizadas, "Nº Ctrl")
            If IsNumeric(numero) = False Then
                MsgBox("Selecione uma requisição. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir a requisição Nº : " & numero & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbNo Then Exit Sub
            Try
                NovaRequisicao().DadosGerais.NumeroRequisicao = numero
                If realizada Then requisicao.ExcluirRequisicaoRealizada() Else requisicao.ExcluirRequisicaoPendente()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Novo()
            If realizada Then
                TabControlRequisicaoMercadoria.SelectedTabPage = Aba_Realizadas
                CarregaRequisicoesRealizadas()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a pending requisition on the first tab.
    ''' </summary>
    Private Sub CarregaRequisicao(ByVal numero As String)
        Try
            If IsNumeric(numero) = False Then Exit Sub
            NovaRequisicao().DadosGerais.NumeroRequisicao = numero
            requisicao.CarregaVariaveisRequisicao()
            With requisicao.DadosGerais
                lblNumeroRequisicao.Text = .NumeroRequisicao
                cboTipoOperacao.Text = .SetorRequisicao
                txtDescricaoEstoqueSaida.Text = .EstoqueSaida
                txtDescricaoEstoqueEntrada.Text = .EstoqueEntrada
                cmbSetorConsumoPerda.Text = .SetorConsumoPerda
                dtpDataRequisicao.DateTime = CDate(.DataRequisicao)
                txtCodigoOperador.Text = IIf(CStr(.CodigoOperadorSolicitanta) = "0", "", .CodigoOperadorSolicitanta)
                lblNomeOperador.Text = .NomeOperadorSolicitante
            End With
            txtObservacao.Text = requisicao.Produto.ObsRequicao
            HabilitaCabecalho(False)
            txtDescricaoEstoqueEntrada.Enabled = cboTipoOperacao.Text = "SAIDA"
            CarregaProdutos()
            TabControlRequisicaoMercadoria.SelectedTabPage = aba_requisicao
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub Voltar()
        Try
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ImprimirRequisicao()
        Try
            Dim numero As String = lblNumeroRequisicao.Text
            If TabControlRequisicaoMercadoria.SelectedTabPage Is Aba_Realizadas Then numero = ValorFocado(grdViewRealizadas, "Nº Ctrl")
            If IsNumeric(numero) = False Then
                MsgBox("Selecione uma requisição. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            NovaRequisicao().DadosGerais.NumeroRequisicao = numero
            requisicao.ImprimirRequisicaoMercadoria(numero, TabControlRequisicaoMercadoria.SelectedTabPage IsNot Aba_Realizadas)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' A finished requisition comes back as pending with the reason typed; its stock movement is undone.
    ''' </summary>
    Private Sub RetornarRequisicao()
        Try
            Dim numero As String = ValorFocado(grdViewRealizadas, "Nº Ctrl")
            If IsNumeric(numero) = False Then
                MsgBox("Selecione uma requisição realizada. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            vNumeroRequisicaoMercadoriaRetorno = CDbl(numero)
            FormChamaMotivoExclusao = "REQUISICAO MERCADORIA RETORNO"
            frm_motivo_exclusao.ShowDialog()
            ' The reason screen clears the number once the return is saved.
            If vNumeroRequisicaoMercadoriaRetorno <> 0 Then Exit Sub
            Try
                NovaRequisicao().DadosGerais.NumeroRequisicao = numero
                requisicao.ExcluirHistoricoRequisicaoRetornada()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
            CarregaRequisicoesRealizadas()
            CarregaRequisicoesPendentes()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts every product of the store (or only those with stock in the outgoing sector) into the
    ''' requisition with no quantity, for the quantities to be typed in the grid.
    ''' </summary>
    Private Sub CarregaTodosProdutos(ByVal somenteComEstoque As Boolean)
        Try
            If ValidaCabecalho() = False Then Exit Sub
            Dim produtos As DataTable = ConsultaMysqlParametros("select codigo from gw_produto where excluido=0 and idloja=@p0 order by descricao", Idloja)
            For Each dr As DataRow In produtos.Rows
                If somenteComEstoque Then
                    historico.Produto.IdLojaCadastro = Idloja
                    historico.Produto.CodigoProduto = dr("codigo")
                    historico.Produto.SetorEstoque = txtDescricaoEstoqueSaida.Text
                    historico.Data.DataEstoque = dtpDataRequisicao.DateTime.Date
                    If historico.ObterQuantidadeProduto(True) = False OrElse historico.Produto.QtdUndVenda <= 0 Then Continue For
                End If
                Try
                    CarregaDadosGerais()
                    With requisicao.Produto
                        .CodigoProduto = dr("codigo")
                        .QtdCompra = 0
                        .QtdVenda = 0
                        .QtdTotalVenda = 0
                        .QtdInfomada = 0
                        .UnidadeSelecionada = UnidadeProduto.VENDA
                        .ObsRequicao = txtObservacao.Text
                    End With
                    requisicao.GravaProduto(False)
                    lblNumeroRequisicao.Text = requisicao.DadosGerais.NumeroRequisicao
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit For
                End Try
            Next
            If IsNumeric(lblNumeroRequisicao.Text) Then HabilitaCabecalho(False)
            CarregaProdutos()
            CarregaRequisicoesPendentes()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExcluirProdutosSemQtd()
        Try
            If IsNumeric(lblNumeroRequisicao.Text) = False Then Exit Sub
            CarregaDadosGerais()
            requisicao.ExcluirProdutoSemQtd()
            CarregaProdutos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProduto()
        Try
            Dim id As String = ValorFocado(grdViewProdutos, "Id")
            If IsNumeric(id) = False Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbNo Then Exit Sub
            requisicao.DadosGerais.IdLojaCadastro = Idloja
            requisicao.ExcluirProdutoLancado(id)
            LimpaCamposProduto()
            CarregaProdutos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a quantity typed in the grid and shows the line's new total in sale units.
    ''' </summary>
    Private Sub GravaAlteracaoGrid(ByVal rowHandle As Integer)
        Try
            Dim dr As DataRow = grdViewProdutos.GetDataRow(rowHandle)
            If IsNothing(dr) Then Exit Sub
            Dim qtdCompra As Decimal = IIf(IsNumeric(dr("Qtd. Compra").ToString), dr("Qtd. Compra"), 0)
            Dim qtdVenda As Decimal = IIf(IsNumeric(dr("Qtd. Venda").ToString), dr("Qtd. Venda"), 0)
            Dim fator As Decimal = IIf(IsNumeric(dr("Fator").ToString), dr("Fator"), 1)
            requisicao.DadosGerais.IdLojaCadastro = Idloja
            requisicao.DadosGerais.NumeroRequisicao = lblNumeroRequisicao.Text
            requisicao.Produto.CodigoProduto = dr("Código").ToString
            requisicao.Produto.QtdCompra = qtdCompra
            requisicao.Produto.QtdVenda = qtdVenda
            requisicao.Produto.QtdTotalVenda = qtdVenda + (qtdCompra * fator)
            requisicao.GravaDadosGrid()
            grdViewProdutos.SetRowCellValue(rowHandle, "Total", requisicao.Produto.QtdTotalVenda)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub AgrupamentoLista()
        AgrupaGrupoSubGrupo(grdViewProdutos, optAgrupamento.SelectedIndex)
    End Sub

    Private Sub GravaObservacao()
        Try
            If IsNumeric(lblNumeroRequisicao.Text) = False Then Exit Sub
            CarregaDadosGerais()
            requisicao.Produto.ObsRequicao = txtObservacao.Text
            requisicao.gravarObservacao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Function ValorFocado(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal coluna As String) As String
        Dim dr As DataRow = view.GetFocusedDataRow
        If IsNothing(dr) Then Return ""
        Return dr(coluna).ToString
    End Function

#End Region

#Region "Rotinas - Produto e operador"

    Private Sub PesquisaProduto()
        Try
            If txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Informe o estoque de saída. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoEstoqueSaida.Focus()
                Exit Sub
            End If
            produto.IdLojaCadastro = Idloja
            Dim table As DataTable = produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), True)
            If table.Rows.Count <= 0 Then
                lblDescricaoProduto.Text = ""
                Exit Sub
            End If
            lblDescricaoProduto.Text = table.Rows(0)("descricao")
            lblFatorProduto.Text = table.Rows(0)("fator_conversao")
            lblUndCompra.Text = table.Rows(0)("und_compra")
            lblUndVenda.Text = table.Rows(0)("und_venda")
            permitirFracaoCompra = ProdutoEFracionado(lblUndCompra.Text)
            permitirFracaoVenda = ProdutoEFracionado(lblUndVenda.Text)
            historico.Produto.IdLojaCadastro = Idloja
            historico.Produto.CodigoProduto = txtCodigoProduto.Text
            historico.Produto.SetorEstoque = txtDescricaoEstoqueSaida.Text
            historico.Data.DataEstoque = dtpDataRequisicao.DateTime.Date
            If historico.ObterQuantidadeProduto(True) Then
                lblEstoqueAtual.Text = FormataMoedaBrasil3CasasDecimais(historico.Produto.QtdUndVenda)
            Else
                lblEstoqueAtual.Text = "0,000"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub LimpaCamposProduto()
        txtCodigoProduto.Text = ""
        lblDescricaoProduto.Text = ""
        lblFatorProduto.Text = ""
        lblUndCompra.Text = ""
        lblUndVenda.Text = ""
        lblEstoqueAtual.Text = ""
        txtQtdCompra.Text = ""
        txtQtdVenda.Text = ""
        lblQtdTotal.Text = ""
    End Sub

    Private Sub CalculaQtdTotal()
        Dim qtdCompra As Decimal = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
        Dim qtdVenda As Decimal = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
        Dim fator As Decimal = IIf(IsNumeric(lblFatorProduto.Text), lblFatorProduto.Text, 1)
        lblQtdTotal.Text = qtdVenda + (qtdCompra * fator)
    End Sub

    ''' <summary>
    ''' Puts the product of the focused line into the fields.
    ''' </summary>
    Private Sub CarregaLinhaSelecionada()
        Try
            Dim dr As DataRow = grdViewProdutos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtCodigoProduto.Text = dr("Código").ToString
            txtQtdCompra.Text = dr("Qtd. Compra").ToString
            txtQtdVenda.Text = dr("Qtd. Venda").ToString
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ConsultaOperador()
        Try
            lblNomeOperador.Text = ""
            If IsNumeric(txtCodigoOperador.Text) = False Then Exit Sub
            Dim dt As DataTable = ConsultaMysqlParametros("select nome from gw_usuarios where excluido=0 and idloja=@p0 and codigo=@p1", Idloja, txtCodigoOperador.Text)
            If dt.Rows.Count > 0 Then lblNomeOperador.Text = dt.Rows(0)("nome").ToString
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaEstoque(ByVal chave As String)
        FormSetorEstoque = chave
        frm_seleciona_setor_estoque.ShowDialog()
    End Sub

    Private Sub PesquisaConsulta(ByVal chave As String)
        FormConsultaPadrao = chave
        frm_consulta_padrao.ShowDialog()
    End Sub

    Private Sub AlteraEstoqueEntrada()
        Try
            If IsNumeric(lblNumeroRequisicao.Text) = False Or txtDescricaoEstoqueEntrada.Text = "" Then Exit Sub
            CarregaDadosGerais()
            requisicao.AlteraEstoqueEntradaRequisicao()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Rotinas - Abas"

    Private Sub CarregaRequisicoesPendentes()
        Try
            If IsNothing(requisicao) Then NovaRequisicao()
            requisicao.DadosGerais.IdLojaCadastro = Idloja
            grdControlRequisicoesMercadoriaPendentes.DataSource = requisicao.CarregaInformacoesGridRequisicaoMercadoriaPendente()
            CarregaProdutosRequisicaoPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosRequisicaoPendente()
        Try
            grdControlProdutosRequisicoesSelecionada.DataSource = Nothing
            Dim numero As String = ValorFocado(grdViewRequisicoesMercadoriaPendentes, "Nº de Requisição")
            If IsNumeric(numero) = False Then Exit Sub
            Dim consulta As New cls_requisicao_estoque
            consulta.DadosGerais.IdLojaCadastro = Idloja
            consulta.DadosGerais.NumeroRequisicao = numero
            grdControlProdutosRequisicoesSelecionada.DataSource = consulta.CarregaInformacoesGridProdutoLancamento()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaSolicitacoesPendentes()
        Try
            Dim consulta As New cls_requisicao_estoque
            consulta.DadosGerais.IdLojaCadastro = Idloja
            grdControlSolicitacoesPendentes.DataSource = consulta.CarregaInformacoesSolicitacoesPendentes()
            CarregaProdutosSolicitacaoPendente()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosSolicitacaoPendente()
        Try
            grdControlProdutosSolicitacoesPendentes.DataSource = Nothing
            Dim numero As String = ValorFocado(grdViewSolicitacoesPendentes, "Nº de Solicitação")
            If IsNumeric(numero) = False Then Exit Sub
            Dim consulta As New cls_requisicao_estoque
            consulta.DadosGerais.IdLojaCadastro = Idloja
            consulta.DadosGerais.NumeroSolicitacao = numero
            grdControlProdutosSolicitacoesPendentes.DataSource = consulta.CarregaInformacoesSolicitacoesPendentesProdutos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Serves the focused goods request: its products go into a new requisition from the outgoing
    ''' sector typed on the first tab, into the request's sector.
    ''' </summary>
    Private Sub GeraRequisicaoSolicitacao()
        Try
            Dim numero As String = ValorFocado(grdViewSolicitacoesPendentes, "Nº de Solicitação")
            If IsNumeric(numero) = False Then Exit Sub
            If txtDescricaoEstoqueSaida.Text = "" Then
                MsgBox("Informe o estoque de saída na aba da requisição. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Gerar a requisição da solicitação Nº : " & numero & " ?", vbQuestion + vbDefaultButton2 + vbYesNo, "Gw") = vbNo Then Exit Sub
            Try
                cboTipoOperacao.Text = "SAIDA"
                CarregaDadosGerais()
                requisicao.DadosGerais.NumeroSolicitacao = numero
                requisicao.GravaSolicitacao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            lblNumeroRequisicao.Text = requisicao.DadosGerais.NumeroRequisicao
            txtDescricaoEstoqueEntrada.Text = requisicao.DadosGerais.EstoqueEntrada
            HabilitaCabecalho(False)
            CarregaProdutos()
            TabControlRequisicaoMercadoria.SelectedTabPage = aba_requisicao
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaRequisicoesRealizadas()
        Try
            Dim consulta As New cls_requisicao_estoque
            consulta.DadosGerais.IdLojaCadastro = Idloja
            grdControlRealizadas.DataSource = consulta.CarregaInformacoesRequisicaoRealizadas()
            CarregaProdutosRealizada()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaProdutosRealizada()
        Try
            grdControlRealizadasProduto.DataSource = Nothing
            Dim numero As String = ValorFocado(grdViewRealizadas, "Nº Ctrl")
            If IsNumeric(numero) = False Then Exit Sub
            Dim consulta As New cls_requisicao_estoque
            consulta.DadosGerais.IdLojaCadastro = Idloja
            consulta.DadosGerais.NumeroRequisicao = numero
            grdControlRealizadasProduto.DataSource = consulta.CarregaInformacoesGridProdutoLancamento(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaAba()
        If TabControlRequisicaoMercadoria.SelectedTabPage Is aba_requisicaopendentes Then CarregaRequisicoesPendentes()
        If TabControlRequisicaoMercadoria.SelectedTabPage Is aba_solicitacoes_pendentes Then CarregaSolicitacoesPendentes()
        If TabControlRequisicaoMercadoria.SelectedTabPage Is Aba_Favorito Then CarregaListaFavoritos()
        If TabControlRequisicaoMercadoria.SelectedTabPage Is Aba_Realizadas Then CarregaRequisicoesRealizadas()
    End Sub

#End Region

#Region "Favoritos"

    Private Function Favorito() As cls_estoque_favorito_geral
        If IsNothing(estoqueFavorito) Then estoqueFavorito = New cls_estoque_favorito_geral
        estoqueFavorito.idloja = Idloja
        estoqueFavorito.numero_caixa = NumeroCaixa
        estoqueFavorito.setorFavoritoestoque = SetorFavoritosEstoque.REQUISICAO_MERCADORIA
        Return estoqueFavorito
    End Function

    ''' <summary>
    ''' Keeps every product of the open requisition, with its quantities, under the title typed.
    ''' </summary>
    Private Sub GravarFavoritos()
        Try
            If grdViewProdutos.RowCount <= 0 Then
                MsgBox("Não existem produtos na requisição para gerar o favorito. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If txtTituloFavorito.Text = "" Then
                MsgBox("Informe um título para esse favorito. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtTituloFavorito.Focus()
                Exit Sub
            End If
            Try
                For Each dr As DataRow In CType(grdControlProdutos.DataSource, DataTable).Rows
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
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            txtTituloFavorito.Text = ""
            CarregaListaFavoritos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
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
            Dim titulo As String = ValorFocado(grdViewFavoritos, "Titulo")
            If titulo = "" Then Exit Sub
            Favorito().titulo = titulo
            grdControlProdutosFavoritos.DataSource = estoqueFavorito.CarregaListaProdutosFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the focused favourite's products and quantities into the open requisition, from the
    ''' favourite's sector when no outgoing sector was typed.
    ''' </summary>
    Private Sub CarregaFavoritoRequisicao()
        Try
            Dim titulo As String = ValorFocado(grdViewFavoritos, "Titulo")
            If titulo = "" Then Exit Sub
            Favorito().titulo = titulo
            If txtDescricaoEstoqueSaida.Text = "" Then txtDescricaoEstoqueSaida.Text = estoqueFavorito.CarregaEstoqueTitulo()
            If ValidaCabecalho() = False Then
                TabControlRequisicaoMercadoria.SelectedTabPage = aba_requisicao
                Exit Sub
            End If
            Try
                For Each dr As DataRow In estoqueFavorito.CarregaListaProdutosFavoritos().Rows
                    CarregaDadosGerais()
                    Dim fator As Decimal = 1
                    produto.IdLojaCadastro = Idloja
                    Dim dtProduto As DataTable = produto.PesquisaProduto(CDbl(dr("Código")), False)
                    If dtProduto.Rows.Count > 0 Then fator = dtProduto.Rows(0)("fator_conversao")
                    With requisicao.Produto
                        .CodigoProduto = dr("Código").ToString
                        .QtdCompra = dr("Qtd. Compra")
                        .QtdVenda = dr("Qtd. Venda")
                        .QtdTotalVenda = .QtdVenda + (.QtdCompra * fator)
                        .QtdInfomada = .QtdTotalVenda
                        .UnidadeSelecionada = UnidadeProduto.VENDA
                        .ObsRequicao = txtObservacao.Text
                    End With
                    requisicao.GravaProduto(False)
                    lblNumeroRequisicao.Text = requisicao.DadosGerais.NumeroRequisicao
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
            If IsNumeric(lblNumeroRequisicao.Text) Then HabilitaCabecalho(False)
            CarregaProdutos()
            TabControlRequisicaoMercadoria.SelectedTabPage = aba_requisicao
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ExcluirFavorito()
        Try
            Dim titulo As String = ValorFocado(grdViewFavoritos, "Titulo")
            If titulo = "" Then Exit Sub
            If MsgBox("Deseja realmente excluir o favorito: " & titulo & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Favorito().titulo = titulo
            estoqueFavorito.ExcluirFavorito()
            CarregaListaFavoritos()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub ExcluirProdutoFavorito()
        Try
            Dim titulo As String = ValorFocado(grdViewFavoritos, "Titulo")
            Dim codigo As String = ValorFocado(grdViewProdutosFavoritos, "Código")
            If titulo = "" Or codigo = "" Then Exit Sub
            If MsgBox("Deseja realmente excluir o produto " & codigo & " do favorito: " & titulo & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            Favorito().titulo = titulo
            estoqueFavorito.codigo_produto = codigo
            estoqueFavorito.ExcluirProdutoFavorito()
            CarregaProdutosFavorito()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

End Class
