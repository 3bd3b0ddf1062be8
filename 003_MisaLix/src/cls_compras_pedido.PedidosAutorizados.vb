Partial Public Class cls_compras_pedido

    Public Function PesquisaFornecedoresCotacao() As Boolean
        Try
            Dim Dt As New Data.DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT *  FROM gw_compras_cotacao_fornecedores WHERE idloja = '" & _idLojaCadastro & "' " & _complemento & " AND  codigo_fornecedor = '" & _codigo_fornecedor & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            If Dt.Rows.Count > 0 Then
                fornecedores.id = Dt.Rows(0)("id")
                numero_cotacao = Dt.Rows(0)("numero_cotacao")
                fornecedores.numero_caixa = Dt.Rows(0)("numero_caixa")

                fornecedores.idloja = Dt.Rows(0)("idloja")
                fornecedores.excluido = Dt.Rows(0)("excluido")
                fornecedores.finalizado = Dt.Rows(0)("finalizado")
                fornecedores.pendente = Dt.Rows(0)("pendente")
                fornecedores.datahora = Dt.Rows(0)("datahora")
                fornecedores.data_base = Dt.Rows(0)("data_base")
                fornecedores.codigo_operador = Dt.Rows(0)("codigo_operador")
                fornecedores.nome_operador = Dt.Rows(0)("nome_operador")

                fornecedores.codigo_produto = Dt.Rows(0)("codigo_produto")
                fornecedores.descricao_produto = Dt.Rows(0)("descricao_produto")
                fornecedores.grupo = Dt.Rows(0)("grupo")
                fornecedores.subgrupo = Dt.Rows(0)("subgrupo")
                fornecedores.und_compra = Dt.Rows(0)("und_compra")
                fornecedores.unitario = Dt.Rows(0)("unitario")
                fornecedores.qtd = Dt.Rows(0)("qtd")
                fornecedores.total = Dt.Rows(0)("total")

                fornecedores.codigo_fornecedor = Dt.Rows(0)("codigo_fornecedor")
                fornecedores.fantasia = Dt.Rows(0)("fantasia")
                fornecedores.razao = Dt.Rows(0)("razao")
                fornecedores.valor_minimo = Dt.Rows(0)("valor_minimo")
                fornecedores.diferenca = Dt.Rows(0)("diferenca")
                fornecedores.forma_pagamento = Dt.Rows(0)("forma_pagamento")
                fornecedores.dias_entrega = Dt.Rows(0)("dias_entrega")
                fornecedores.telefone = Dt.Rows(0)("telefone")
                fornecedores.contato = Dt.Rows(0)("contato")
                fornecedores.email = Dt.Rows(0)("email")
                fornecedores.ult_preco = Dt.Rows(0)("ult_preco")
                fornecedores.previsao = Dt.Rows(0)("previsao")
                fornecedores.numero_pedido = Dt.Rows(0)("numero_pedido")
                fornecedores.fornecedor_finalizado = Dt.Rows(0)("fornecedor_finalizado")
                fornecedores.gerenciador = Dt.Rows(0)("gerenciador")
                fornecedores.email_comprador = Dt.Rows(0)("email_comprador")
                fornecedores.habilitado_email = Dt.Rows(0)("habilitado_email")
                fornecedores.assunto = Dt.Rows(0)("assunto")
                fornecedores.observacao = Dt.Rows(0)("observacao")
                fornecedores.envio_email = Dt.Rows(0)("envio_email")
                fornecedores.observacao_fornecedor = Dt.Rows(0)("observacao_fornecedor")
                fornecedores.msg_gerenciador = Dt.Rows(0)("msg_gerenciador")
                fornecedores.numero_cotacao_base = Dt.Rows(0)("numero_cotacao_base")
                fornecedores.pedido_gerado = Dt.Rows(0)("pedido_gerado")
                fornecedores.obs_produto = Dt.Rows(0)("obs_produto")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    Public Function CarregaListaProdutosFornecedores(vComplemento As String) As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT *  FROM gw_compras_cotacao_fornecedores  WHERE excluido = '" & _excluido & "' AND idloja = '" & _idLojaCadastro & "' AND numero_cotacao = '" & _numero_cotacao & "' " & vComplemento & "")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaCotacoesOrigem() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT numero_cotacao_origem FROM gw_compras_cotacao WHERE excluido = " & _excluido & " AND idloja = '" & _idLojaCadastro & "'" & _complemento & " AND numero_cotacao = '" & _numero_cotacao & "' AND numero_cotacao_origem <> 0")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function ExistePedidoAutorizado() As Boolean
        Try
            Dim Dt As New Data.DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT autorizado from  gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND numero_cotacao = '" & _numero_cotacao & "'")
            If Dt.Rows.Count > 0 Then
                For i = 0 To Dt.Rows.Count - 1
                    If Dt.Rows(i)("autorizado") = 0 Then
                        Return True
                    End If
                Next
            End If
            Return False
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaCotacoesRealizadas() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, numero_cotacao, datahora, nome_operador, setor_estoque,numero_pedido,previsao,codigo_fornecedor,fantasia,sum(qtd) as qtd, sum(total) as Total, autorizado, nome_operador_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND pedido_gerado = 1 " & _complemento & " GROUP BY numero_cotacao ORDER BY datahora DESC")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaPedidosRealizados() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor, numero_cotacao, numero_pedido, fantasia, datahora, nome_operador, sum(qtd) as qtd, sum(total) as Total, previsao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & Idloja & "' AND finalizado = 1 AND pedido_gerado = 1 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' " & _complemento & " GROUP BY codigo_fornecedor ORDER BY codigo_fornecedor ASC")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaPedidosRealizados() As Data.DataTable
        Try
            Dim Dt, Dt2 As New Data.DataTable
            Dt2.Columns.Add("Nº da Cotação", GetType(Double))
            Dt2.Columns.Add("Nº de Pedido", GetType(Double))
            Dt2.Columns.Add("Código", GetType(Double))
            Dt2.Columns.Add("Fantasia", GetType(String))
            Dt2.Columns.Add("Data", GetType(DateTime))
            Dt2.Columns.Add("Comprador", GetType(String))
            Dt2.Columns.Add("Previsão", GetType(Date))
            Dt2.Columns.Add("Total", GetType(Double))
            Dt = RealizaConecaoMysqlDataTable("SELECT numero_cotacao, numero_pedido, codigo_vencedor, fantasia_vencedor, datahora, nome_operador, previsao, Sum(Total) as Total, nome_operador_autorizacao, data_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja  = '" & _idLojaCadastro & "' AND finalizado = 1 AND pedido_gerado = 1 AND numero_cotacao = '" & _numero_cotacao & "' GROUP BY codigo_vencedor ASC")

            If Dt.Rows.Count > 0 Then
                For i = 0 To Dt.Rows.Count - 1
                    Dt2.Rows.Add(Dt.Rows(i)("numero_cotacao"), Dt.Rows(i)("numero_pedido"), Dt.Rows(i)("codigo_vencedor"), _
                                    Dt.Rows(i)("fantasia_vencedor"), FormatDateTime(Dt.Rows(i)("datahora")), _
                                    Dt.Rows(i)("nome_operador"), Dt.Rows(i)("previsao"), Dt.Rows(i)("Total"))
                Next
            End If
            Dt = Nothing
            Return Dt2
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaProdutosPedidosRealizados() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, numero_pedido, und_compra, descricao_produto, qtd, unitario, codigo_fornecedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & Idloja & "' AND finalizado = 1 AND pedido_gerado = 1 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' " & _complemento & " AND codigo_fornecedor = '" & _codigo_fornecedor & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaProdutosPedidosRealizados() As Data.DataTable
        Try
            Dim Dt As New Data.DataTable
            Dim Dt2 As New Data.DataTable
            Dt2.Columns.Add("Id", GetType(Double))
            Dt2.Columns.Add("Código", GetType(Double))
            Dt2.Columns.Add("Descrição", GetType(String))
            Dt2.Columns.Add("vl. Unit.", GetType(Double))
            Dt2.Columns.Add("Qtd. Compra", GetType(Double))
            Dt2.Columns.Add("Und.", GetType(String))
            Dt2.Columns.Add("Total", GetType(Double))
            Dt2.Columns.Add("Código Fornecedor", GetType(Double))
            Dt2.Columns.Add("Nº da Cotação", GetType(Double))
            Dt2.Columns.Add("Nº do Pedido", GetType(Double))
            Dt = RealizaConecaoMysqlDataTable("SELECT id, numero_cotacao, codigo_produto, descricao_produto, numero_pedido, unitario, qtd, und_compra, total, codigo_fornecedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja  = '" & _idLojaCadastro & "' AND finalizado = 1 AND pedido_gerado = 1 AND numero_cotacao = '" & _numero_cotacao & "' " & _complemento & "")

            If Dt.Rows.Count > 0 Then
                For i = 0 To Dt.Rows.Count - 1
                    Dt2.Rows.Add(Dt.Rows(i)("id"), Dt.Rows(i)("codigo_produto"), _
                                    Dt.Rows(i)("descricao_produto"), _
                                    Dt.Rows(i)("unitario"), Dt.Rows(i)("qtd"), _
                                    Dt.Rows(i)("und_compra"), Dt.Rows(i)("total"), _
                                    Dt.Rows(i)("codigo_fornecedor"), Dt.Rows(i)("numero_cotacao"), Dt.Rows(i)("numero_pedido"))
                Next
            End If
            Dt = Nothing
            Return Dt2
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaCotacoesAutorizadas() As Data.DataTable
        Try
            Try
                Return RealizaConecaoMysqlDataTable("SELECT id, numero_cotacao, datahora, nome_operador, setor_estoque, sum(qtd) as qtd, sum(total) as Total, autorizado, nome_operador_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND pedido_gerado = 0 AND autorizado = 1 AND pendente = 0 GROUP BY numero_cotacao ORDER BY datahora DESC")
            Catch ex As Exception
                Throw New ArgumentException(ex.Message)
            End Try
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaCotacoesPedidosAutorizados() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_vencedor, numero_cotacao, fantasia_vencedor, datahora, nome_operador, sum(qtd) as qtd, sum(total) as Total, autorizado, data_autorizacao, nome_operador_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND autorizado = 1 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' AND pedido_gerado = 0 GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaProdutosCotacoesPedidosAutorizadas() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, setor_estoque, descricao_produto, qtd, unitario, fantasia_vencedor, previsao, und_compra FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND autorizado = 1 AND pedido_gerado = 0 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CarregaListaCotacaoProdutosFinalizadosAutorizadosVencedor() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, descricao_produto, qtd, unitario, codigo_vencedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 AND autorizado = 1 AND pedido_gerado = 0 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & fornecedores.codigo_fornecedor & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function GeraNumeroPedidoCompra() As String
        Try
            Dim Dt As New Data.DataTable
            RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_pedidonumero (numero_caixa) VALUES ('" & _numero_caixa & "')")
            Dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_pedidonumero WHERE numero_caixa='" & _numero_caixa & "' ORDER BY id DESC LIMIT 0,1")
            If Dt.Rows.Count > 0 Then
                GeraNumeroPedidoCompra = Dt.Rows(0)("Id")
                RealizaConecaoMysqlDataTable("DELETE FROM gw_compras_pedidonumero WHERE id<'" & Dt.Rows(0)("Id") & "' AND numero_caixa='" & _numero_caixa & "'")
            Else
                GeraNumeroPedidoCompra = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Public Function CarregaProdutosFornecedoresCotacao() As Data.DataTable
        Try
            Dim Dt As New Data.DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT cc.codigo_produto, cc.descricao_produto, cc.setor_estoque, cc.ult_preco, " _
                                              & "cc.qtd, cc.fantasia_vencedor, cc.fantasia, cc.qtd, cc.und_compra, ccf.fantasia as Fornecedor, cc.fantasia_fornecedor_acumulado, ccf.unitario " _
                                              & "FROM gw_compras_cotacao AS cc " _
                                              & "INNER JOIN gw_compras_cotacao_fornecedores AS ccf ON (cc.numero_cotacao = ccf.numero_cotacao AND cc.codigo_produto = ccf.codigo_produto AND ccf.excluido = '" & _excluido & "' AND ccf.idloja = '" & _idLojaCadastro & "' AND ccf.finalizado = '" & _finalizado & "') WHERE cc.excluido = '" & _excluido & "' AND cc.idloja = '" & _idLojaCadastro & "' AND cc.numero_cotacao = '" & _numero_cotacao & "' AND cc.finalizado = '" & _finalizado & "'")

            Return Dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function CotacaoFinalizadaAutorizadaAgrupada() As Data.DataTable
        Try
            Dim Dt As New Data.DataTable
            Dt = RealizaConecaoMysqlDataTable("SELECT fantasia_vencedor, codigo_vencedor FROM gw_compras_cotacao " _
                                                & "WHERE excluido=0 and finalizado=1 AND autorizado = 1 and idloja='" & _idLojaCadastro & "' and " _
                                                & "numero_cotacao='" & numero_cotacao & "' group by codigo_vencedor order by fantasia asc")
            Return Dt
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
