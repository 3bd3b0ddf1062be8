Partial Public Class cls_compras_pedido

    Public Function CarregaListaFornecedoresFavoritos() As DataTable
        Try
            Dim rst As New DataTable
            Dim dt As New DataTable

            dt.Columns.Add("Id", GetType(Double))
            dt.Columns.Add("Exclui", GetType(String))
            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Fantasia", GetType(String))
            dt.Columns.Add("Razão", GetType(String))

            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor, razao, Fantasia FROM gw_compras_favfornecedor WHERE excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "' AND titulo='" & TextoSql(_titulo) & "'")

            If rst.Rows.Count > 0 Then

                For i As Integer = 0 To rst.Rows.Count - 1

                    dt.Rows.Add(rst.Rows(i).Item("id"), "", rst.Rows(i).Item("codigo_fornecedor"), rst.Rows(i).Item("Fantasia"), rst.Rows(i).Item("razao"))

                Next

            End If

            rst = Nothing

            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaInformacoesProdutoCotacao() As DataTable
        Try
            Dim rst As New DataTable
            Dim dt As New DataTable

            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("Qtd", GetType(Double))


            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, qtd FROM gw_compras_cotacao WHERE excluido=0 AND finalizado=0 AND codigo_produto='" & _codigo_produto & "' AND numero_cotacao='" & _numero_cotacao & "'")

            If rst.Rows.Count > 0 Then

                For i As Integer = 0 To rst.Rows.Count - 1

                    dt.Rows.Add(rst.Rows(i).Item("id"), rst.Rows(i).Item("qtd"))

                Next

            End If

            rst = Nothing

            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaFornecedoresCotacao(ByVal vCodigoFornecedor As Double) As DataTable
        Try
            Dim rst As New DataTable
            Dim dt As New DataTable

            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("codigo_fornecedor", GetType(Double))
            dt.Columns.Add("fantasia", GetType(String))
            dt.Columns.Add("razao", GetType(String))
            dt.Columns.Add("previsao", GetType(DateTime))
            dt.Columns.Add("qtd", GetType(Double))
            dt.Columns.Add("valor_minimo", GetType(Double))
            dt.Columns.Add("forma_pagamento", GetType(String))
            dt.Columns.Add("dias_entrega", GetType(Double))
            dt.Columns.Add("telefone", GetType(String))
            dt.Columns.Add("Contato", GetType(String))
            dt.Columns.Add("email", GetType(String))

            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor, fantasia, razao, previsao, qtd, valor_minimo, forma_pagamento, dias_entrega, Telefone, Contato,email FROM gw_compras_cotacao_fornecedores WHERE excluido = 0 " & _complemento & " AND codigo_fornecedor='" & vCodigoFornecedor & "' AND idloja='" & TextoSql(_idLojaCadastro) & "' AND numero_cotacao='" & _numero_cotacao & "' GROUP BY codigo_fornecedor ORDER BY fantasia ASC")
            If rst.Rows.Count > 0 Then

                For i As Integer = 0 To rst.Rows.Count - 1

                    dt.Rows.Add(rst.Rows(i).Item("id"), rst.Rows(i).Item("codigo_fornecedor"), rst.Rows(i).Item("fantasia"), rst.Rows(i).Item("razao"), rst.Rows(i).Item("previsao"), rst.Rows(i).Item("qtd"), rst.Rows(i).Item("valor_minimo"), rst.Rows(i).Item("forma_pagamento"), rst.Rows(i).Item("dias_entrega"), rst.Rows(i).Item("Telefone"), rst.Rows(i).Item("Contato"), rst.Rows(i).Item("email"))

                Next

            End If

            rst = Nothing

            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    Public Function CarregaListaFornecedoresCotacao() As DataTable
        Try
            Dim rst As New DataTable
            Dim dt As New DataTable

            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("codigo_fornecedor", GetType(Double))
            dt.Columns.Add("fantasia", GetType(String))
            dt.Columns.Add("razao", GetType(String))
            dt.Columns.Add("previsao", GetType(DateTime))
            dt.Columns.Add("qtd", GetType(Double))
            dt.Columns.Add("valor_minimo", GetType(Double))
            dt.Columns.Add("forma_pagamento", GetType(String))
            dt.Columns.Add("dias_entrega", GetType(Double))
            dt.Columns.Add("telefone", GetType(String))
            dt.Columns.Add("Contato", GetType(String))
            dt.Columns.Add("Email", GetType(String))
            dt.Columns.Add("total", GetType(Double))

            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor, fantasia, razao, previsao, qtd, valor_minimo, forma_pagamento, dias_entrega, Telefone, Contato,email, sum(total) as total FROM gw_compras_cotacao_fornecedores WHERE " & _complemento & " AND idloja='" & TextoSql(_idLojaCadastro) & "' AND numero_cotacao='" & _numero_cotacao & "' GROUP BY codigo_fornecedor ORDER BY fantasia ASC")
            If rst.Rows.Count > 0 Then

                For i As Integer = 0 To rst.Rows.Count - 1

                    dt.Rows.Add(rst.Rows(i).Item("id"), rst.Rows(i).Item("codigo_fornecedor"), rst.Rows(i).Item("fantasia"), rst.Rows(i).Item("razao"), rst.Rows(i).Item("Previsao"), rst.Rows(i).Item("qtd"), rst.Rows(i).Item("valor_minimo"), rst.Rows(i).Item("forma_pagamento"), rst.Rows(i).Item("dias_entrega"), rst.Rows(i).Item("Telefone"), rst.Rows(i).Item("Contato"), rst.Rows(i).Item("email"), rst.Rows(i).Item("total"))

                Next

            End If

            rst = Nothing

            Return dt

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function VerificaProdutoCotacaoFornecedor() As Boolean
        Try
            Dim rst As New DataTable

            rst = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao_fornecedores where excluido=0 and finalizado=0 and codigo_fornecedor='" & _codigo_fornecedor & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and numero_cotacao='" & _numero_cotacao & "' AND codigo_produto = '" & _codigo_produto & "'")

            If rst.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function GravarProdutoCotacao(ByVal vNumeroCotacaoCompra As String, Optional ByVal gravaFornecedor As Boolean = False) As String
        Try
            Dim rst As New DataTable
            Dim cod_produto As Double = Nothing
            Dim rstFornecedor As New DataTable
            Dim previsao As Date

            If Not IsNumeric(vNumeroCotacaoCompra) OrElse vNumeroCotacaoCompra = 0 Then
                vNumeroCotacaoCompra = GeraNumeroCotacaoCompra()
            End If

            If Not IsNothing(UtilitarioBarra) Then
                UtilitarioBarra.BarraProgressoEditaValor(1, 1, "Gravando produto base...")
            End If

            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'AND numero_cotacao = '" & TextoSql(vNumeroCotacaoCompra) & "' AND codigo_produto = '" & _codigo_produto & "'")

            If rst.Rows.Count > 0 Then
                cod_produto = rst.Rows(0).Item("id")
            Else
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_cotacao (datahora, nome_operador, codigo_operador, idloja, numero_cotacao, codigo_produto,numero_caixa) VALUES ('" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(CodigoUsuarioAbertura) & "', '" & TextoSql(_idLojaCadastro) & "', '" & TextoSql(vNumeroCotacaoCompra) & "', '" & _codigo_produto & "','" & TextoSql(NumeroCaixa) & "')")

                rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND numero_caixa='" & TextoSql(NumeroCaixa) & "' AND numero_cotacao = '" & TextoSql(vNumeroCotacaoCompra) & "' ORDER BY id desc limit 0,1")

                If rst.Rows.Count <= 0 Then
                    MsgBox("Não foi possível encontrar o id da solicitação na função de gravação de solicitação!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                Else
                    cod_produto = rst.Rows(0).Item("id")
                End If
            End If

            'seleciona produto:
            If IsNothing(cadastroProduto) Then
                cadastroProduto = New cls_produto_venda
            End If

            cadastroProduto.IdLojaCadastro = _idLojaCadastro
            cadastroProduto.CodigoProduto = _codigo_produto

            If cadastroProduto.CarregaVariaveisProdutoSelecionado(_codigo_produto, "") Then

                If IsNothing(compras) Then
                    compras = New cls_entrada_nota
                End If

                'seleciona ultimo preco do produto novamente base fornecedor atual:
                compras.ProdutoNfe.CodigoProdutoInterno = _codigo_produto
                compras.IdLojaCadastro = _idLojaCadastro

                'atualiza produto

                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', data_base = '" & FormataDataMysql(Date.Now.Date) & "', setor_estoque = '" & TextoSql(_setor_estoque) & "', codigo_produto = '" & _codigo_produto & "', descricao_produto = '" & TextoSql(cadastroProduto.DescricaoProduto) & "', und_compra = '" & TextoSql(cadastroProduto.UnidadeCompra) & "', qtd = '" & FormataMoedaMysql3CasasDecimais(_qtd) & "', grupo = '" & TextoSql(cadastroProduto.Grupo) & "', subgrupo = '" & TextoSql(cadastroProduto.SubGrupo) & "', ult_preco = '" & FormataMoedaMysql(compras.ObterUltimoValorCompraPeloProduto) & "', obs_produto = '" & TextoSql(Trim(Replace(_obs_produto, "'", ""))) & "' WHERE id = '" & cod_produto & "'")

                If gravaFornecedor = True Then
                    rstFornecedor = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and numero_cotacao='" & TextoSql(vNumeroCotacaoCompra) & "' group by codigo_fornecedor")

                    If rstFornecedor.Rows.Count > 0 Then
                        For i As Integer = 0 To rstFornecedor.Rows.Count - 1

                            If Not IsNothing(UtilitarioBarra) Then
                                UtilitarioBarra.BarraProgressoEditaValor(rstFornecedor.Rows.Count, i + 1, "Gravando produto por fornecedor ..." & i + 1 & " de " & rstFornecedor.Rows.Count)
                            End If

                            'preenche dados do fornecedor
                            If IsNothing(cadastroFornecedor) Then
                                cadastroFornecedor = New cls_cadastro_fornecedor
                            End If

                            cadastroFornecedor.CodigoFornecedor = rstFornecedor.Rows(i).Item("codigo_fornecedor")
                            cadastroFornecedor.IdLojaCadastro = _idLojaCadastro

                            If Not cadastroFornecedor.CarregaInformacoesFornecedores() Then
                                Throw New Exception("Não foi possível selecionar o fornecedor: " & rstFornecedor.Rows(i).Item("fantasia") & " código: " & rstFornecedor.Rows(i).Item("codigo_fornecedor"))
                            End If


                            If IsNothing(cadastroProduto) Then
                                cadastroProduto = New cls_produto_venda
                            End If

                            If IsNothing(compras) Then
                                compras = New cls_entrada_nota
                            End If

                            cadastroProduto.IdLojaCadastro = _idLojaCadastro
                            cadastroProduto.CodigoProduto = _codigo_produto

                            If Not cadastroProduto.CarregaVariaveisProdutoSelecionado(_codigo_produto, "") Then
                                Throw New Exception("Não foi possível selecionar o produto código: " & _codigo_produto)
                            End If

                            fornecedores.codigo_produto = _codigo_produto
                            IdLojaCadastro = _idLojaCadastro
                            numero_caixa = NumeroCaixa
                            fornecedores.descricao_produto = cadastroProduto.DescricaoProduto
                            fornecedores.grupo = cadastroProduto.Grupo
                            fornecedores.subgrupo = cadastroProduto.SubGrupo
                            fornecedores.und_compra = cadastroProduto.UnidadeCompra
                            fornecedores.codigo_fornecedor = rstFornecedor.Rows(i).Item("codigo_fornecedor")
                            fornecedores.fantasia = cadastroFornecedor.Nome
                            fornecedores.razao = cadastroFornecedor.RazaoSocial
                            fornecedores.forma_pagamento = cadastroFornecedor.DiasPagamento
                            fornecedores.valor_minimo = cadastroFornecedor.ValorMinimoEntrega

                            'seleciona ultimo preco base do fornecedor atual:
                            fornecedores.dias_entrega = cadastroFornecedor.PrazoEntrega

                            compras.IdLojaCadastro = _idLojaCadastro
                            compras.Emitente.CodigoFornecedor = rstFornecedor.Rows(i).Item("codigo_fornecedor")
                            compras.ProdutoNfe.CodigoProdutoInterno = _codigo_produto
                            fornecedores.ult_preco = compras.ObterUltimoValorCompraPeloFornecedor()

                            Dim dias As Integer

                            If IsNumeric(cadastroFornecedor.PrazoEntrega) Then
                                dias = cadastroFornecedor.PrazoEntrega
                            Else
                                dias = 0
                            End If

                            If dias = 0 Then
                                previsao = Date.Now.Date
                            Else
                                previsao = DateAdd(DateInterval.Day, dias, Date.Now.Date)
                            End If

                            fornecedores.previsao = previsao
                            fornecedores.telefone = cadastroFornecedor.Telefone
                            fornecedores.email = cadastroFornecedor.Email
                            fornecedores.unitario = 0

                            _numero_cotacao = vNumeroCotacaoCompra

                            GravarFornecedorCotacao(vNumeroCotacaoCompra)
                        Next
                    End If
                End If
            End If


            cadastroProduto = Nothing
            cadastroFornecedor = Nothing
            rstFornecedor = Nothing
            rst = Nothing
            cadastroProduto = Nothing
            compras = Nothing

            Return vNumeroCotacaoCompra

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    Public Function GeraNumeroCotacaoCompra() As Double
        Try
            Dim rst As New DataTable

            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_compras_cotacaonumero (numero_caixa) values ('" & TextoSql(mdllicenca.NumeroCaixa) & "')")

            rst = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("select id from gw_compras_cotacaonumero where numero_caixa='" & TextoSql(mdllicenca.NumeroCaixa) & "' order by id desc limit 1")

            If rst.Rows.Count > 0 Then
                For i As Integer = 0 To rst.Rows.Count - 1
                    GeraNumeroCotacaoCompra = rst.Rows(i).Item("Id")
                Next
            End If

            'exclui outras solicitacoes de compra mais antiga
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("DELETE FROM gw_compras_cotacaonumero WHERE numero_caixa='" & TextoSql(mdllicenca.NumeroCaixa) & "' and " & " id < '" & GeraNumeroCotacaoCompra & "'")

            rst = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
