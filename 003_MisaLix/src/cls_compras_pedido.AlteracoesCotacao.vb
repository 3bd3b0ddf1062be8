Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports MySql.Data.MySqlClient
Partial Public Class cls_compras_pedido

    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function

    Public Sub AlteraQuantidadeProdutoCotacao(ByVal vQuantidade As Double, ByVal vSoma As Boolean)
        Try
            If vSoma Then RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET qtd = qtd + '" & FormataMoedaMysql(vQuantidade) & "' WHERE excluido = 0 AND finalizado = 0 AND pedido_gerado = 0 AND codigo_produto = '" & _codigo_produto & "' AND numero_cotacao = '" & _numero_cotacao & "'")
            If vSoma = False Then RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET qtd = '" & FormataMoedaMysql(vQuantidade) & "' WHERE excluido = 0 AND finalizado = 0 AND pedido_gerado = 0 AND codigo_produto = '" & _codigo_produto & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub ExcluirFavorito()
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_favproduto set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & _idLojaCadastro & "' and titulo='" & TextoSql(_titulo) & "'")
            RealizaConecaoMysqlDataTable("update gw_compras_favfornecedor set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" & _idLojaCadastro & "' and titulo='" & TextoSql(_titulo) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub GravarFornecedorCotacao(ByVal vNumeroCotacaoCompra As String)
        Try
            Dim dt As New DataTable()
            Dim vUnitarioOculto As Double = 0.0
            Dim vNumeroFornecedorCotacao As Double = 0.0
            'Conferir se já existe o fornecedor na cotação
            dt = RealizaConecaoMysqlDataTable("SELECT id,unitario FROM gw_compras_cotacao_fornecedores WHERE excluido = 0 " & _
                                      "AND idloja = '" & _idLojaCadastro & "'" & _
                                      "AND numero_cotacao = '" & TextoSql(vNumeroCotacaoCompra) & "' AND codigo_produto = '" & fornecedores.codigo_produto & _
                                      "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
            If dt.Rows.Count > 0 Then
                'Esta linha foi criada para conferir se já tem a cotação registrada na base de dados
                vNumeroFornecedorCotacao = dt.Rows(0)("id")
                fornecedores.unitario = CStr(dt.Rows(0)("unitario"))
            Else
                'Caso o fornecedor não tenha sido incluido ou não existe.
                fornecedores.unitario = 0 'Coloco o unitario zerado para não herda preço de outro fornecedor.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_cotacao_fornecedores (datahora, nome_operador, codigo_operador, idloja, numero_cotacao, codigo_produto," & _
                                                                    "numero_caixa, codigo_fornecedor) VALUES ('" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & CodigoUsuarioAbertura & "', '" & _
                                                                    _idLojaCadastro & "', '" & _
                                                                      TextoSql(vNumeroCotacaoCompra) & "', '" & _
                                                                    fornecedores.codigo_produto & "','" & mdllicenca.NumeroCaixa & "', '" & fornecedores.codigo_fornecedor & "')")
                dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_cotacao_fornecedores WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_caixa='" & _
                                                                    mdllicenca.NumeroCaixa & "' AND numero_cotacao = '" & TextoSql(vNumeroCotacaoCompra) & "' ORDER BY id desc limit 0,1")
                If dt.Rows.Count <= 0 Then
                    Throw New Exception("Não foi possível encontrar o id da solicitação na função de gravação de solicitação!")
                End If
                vNumeroFornecedorCotacao = CDbl(dt.Rows(0)("id"))
            End If

            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', datahora = '" & _
                                              ObterDataHoraPadraoMysql() & "', data_base = '" & FormataDataMysql(Date.Now.Date) & "', codigo_produto = '" & fornecedores.codigo_produto & "', descricao_produto = '" & TextoSql(fornecedores.descricao_produto) & "', grupo = '" & TextoSql(_grupo) & "', " & _
                                              "subgrupo = '" & TextoSql(_subgrupo) & "', Und_compra = '" & TextoSql(fornecedores.und_compra) & "',unitario = '" & IIf(fornecedores.unitario > 0, FormataMoedaMysql(fornecedores.unitario), 0) & "', qtd = '" & _
                                              FormataMoedaMysql(_qtd) & "', codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "', fantasia = '" & TextoSql(fornecedores.fantasia) & "', razao = '" & TextoSql(fornecedores.razao) & "', forma_pagamento = '" & TextoSql(fornecedores.forma_pagamento) & "', " & _
                                              "valor_minimo = '" & FormataMoedaMysql(fornecedores.valor_minimo) & "', dias_entrega = '" & FormataMoedaMysql(fornecedores.dias_entrega) & "', ult_preco = '" & FormataMoedaMysql(fornecedores.ult_preco) & "', previsao = '" & FormataDataMysql(fornecedores.previsao) & "', " & _
                                              "telefone = '" & TextoSql(fornecedores.telefone) & "', email = '" & TextoSql(fornecedores.email) & "', observacao_fornecedor = '" & TextoSql(fornecedores.observacao_fornecedor) & "', obs_produto = '" & TextoSql(Trim(Replace(fornecedores.obs_produto, "'", ""))) & "' " & _
                                              " where id = '" & vNumeroFornecedorCotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub ExcluirProdutoFavorito(ByVal vFavorito As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_favproduto SET excluido = 1 " & _
                                             "WHERE excluido = 0 " & _
                                             "AND idloja = '" & _idLojaCadastro & "' " & _
                                             "AND id = '" & vFavorito & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub ExcluirFornecedorFavorito(ByVal vFavorito As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_favfornecedor SET excluido = 1 " & _
                                             "WHERE excluido = 0 " & _
                                             "AND idloja = '" & mdllicenca.Idloja & "' " & _
                                             "AND id = '" & vFavorito & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub RetornarCotacaoFinalizada()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET finalizado = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "'  WHERE excluido = 0 AND finalizado = 1 AND idloja = '" &
                                        _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "'")
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET finalizado = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "'  WHERE excluido = 0 AND finalizado = 1 AND idloja = '" &
                                        _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AltualizaValorUnitarioTotalCotacaoFornecedor()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET unitario = '" & FormataMoedaMysql(fornecedores.unitario) & "', total = '" & FormataMoedaMysql(fornecedores.total) & "' WHERE numero_cotacao = '" & _numero_cotacao &
                                      "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "' AND codigo_produto = '" & fornecedores.codigo_produto & "' AND excluido = 0 AND idloja = '" & _idLojaCadastro & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraValorUnitarioProdutoCotacao()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET unitario = '" & FormataMoedaMysql(_unitario) & "', total = '" & FormataMoedaMysql(_total) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & _
                                         CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _
                                          _numero_cotacao & "' AND codigo_produto = '" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraValorUnitarioProdutoCotacaoFornecedor()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET unitario = '" & FormataMoedaMysql(_unitario) & "', Total = '" & FormataMoedaMysql(_total) & "', codigo_fornecedor ='" & _codigo_vencedor & "', fantasia = '" & _
                                          TextoSql(_fantasia_vencedor) & "' WHERE excluido=0 AND finalizado=1 AND autorizado = 1 AND pedido_gerado = 0 AND idloja='" & mdllicenca.Idloja & "' AND codigo_produto = '" & _codigo_produto & _
                                          "' AND codigo_vencedor='" & _codigo_vencedor & "' AND numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraDataPrevisao()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET previsao = '" & FormataDataMysql(fornecedores.previsao) & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & _
                                         "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & fornecedores.codigo_fornecedor & "'")
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET previsao = '" & FormataDataMysql(fornecedores.previsao) & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & _
                                         "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")

            '_______________________________________________________________________________________
            'Atualiza o cadastro de fornecedores:
            Dim qtd_dias As Double = DateDiff(DateInterval.Day, Date.Now.Date, fornecedores.previsao)
            If qtd_dias < 0 Then qtd_dias = 0
            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET prazo_entrega = '" & qtd_dias & "' WHERE excluido = 0 AND codigo = '" & fornecedores.codigo_fornecedor & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

End Class
