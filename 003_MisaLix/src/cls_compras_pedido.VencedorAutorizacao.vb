Imports MySql.Data.MySqlClient


Partial Public Class cls_compras_pedido


    Public Sub AlteraDiasPagamento()
        RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET forma_pagamento = '" & TextoSql(fornecedores.forma_pagamento) & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
        'Dando Update no BD Online
        RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET forma_pagamento = '" & TextoSql(fornecedores.forma_pagamento) & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "'")
        'Dando Update no BD Online
        RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET dias_pagamento = '" & TextoSql(fornecedores.forma_pagamento) & "' WHERE excluido = 0 AND codigo = '" & fornecedores.codigo_fornecedor & "'")
    End Sub

    Public Sub AlteraQtdCompraProduto()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET qtd = '" & FormataMoedaMysql(_qtd) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idLojaCadastro & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND id = '" & _id & "'")
            'Dando Update no BD Online
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET qtd = '" & FormataMoedaMysql(_qtd) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idLojaCadastro & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_produto = '" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub


    Public Sub AlteraValorFornecedor()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET unitario = '" & FormataMoedaMysql(fornecedores.unitario) & "', total = '" & FormataMoedaMysql(fornecedores.total) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idLojaCadastro & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "' AND codigo_produto = '" & fornecedores.codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraVencedorCotacao()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET codigo_vencedor = '" & _codigo_vencedor & "' , fantasia_vencedor = '" & TextoSql(_fantasia_vencedor) & "' WHERE id = '" & _id & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraVencedorCotacaoAcumulado()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET id_fornecedor_acumulado = '" & _id_fornecedor_acumulado & "', fantasia_fornecedor_acumulado = '" & TextoSql(_fantasia_fornecedor_acumulado) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idLojaCadastro & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AlteraVencedorCotacaoProduto()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET codigo_fornecedor = '" & _codigo_fornecedor & "', fantasia = '" & TextoSql(_fantasia) & "', razao = '" & TextoSql(_razao) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idLojaCadastro & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND id = '" & _id & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub AutorizaPedidoCotacao()
        'Dando Update no BD Online
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET autorizado = 1, codigo_operador_autorizacao = '" & CodigoUsuarioAbertura & "', nome_operador_autorizacao = '" & TextoSql(NomeUsuarioAbertura) & "', data_autorizacao = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND autorizado = 0 AND numero_cotacao = '" & _numero_cotacao & "'" & _complemento & "")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    Public Sub RetornaAutorizaPedidoCotacao()
        'Dando Update no BD Online
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET autorizado = 0, codigo_operador_autorizacao = '" & CodigoUsuarioAbertura & "', nome_operador_autorizacao = '" & TextoSql(NomeUsuarioAbertura) & "', data_autorizacao = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND autorizado = 1 AND numero_cotacao = '" & _numero_cotacao & "'" & _complemento & "")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    Public Sub AlteraFinalizadoCotacaoAutorizado()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET finalizado = 1 , datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "' WHERE excluido = 0 AND finalizado = 0 AND autorizado = 1 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------------------------'
    Public Sub FinalizaCotacao()
        'Dando Update no BD Online
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "'  WHERE excluido = 0 AND finalizado = 0 AND idloja = '" & _idLojaCadastro & "' AND id = '" & _id & "'")
            'Dando Update no BD Online
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "'  WHERE excluido = 0 AND finalizado = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_produto = '" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

End Class
