Imports MySql.Data.MySqlClient
Partial Public Class cls_compras_cotacao

    Sub FinalizaCotacaoLancamento()
        Try
            Dim tblbusca As New DataTable
            Dim tblProdutosPedido As New DataTable 'tabela que irá guardar os produtos de um determinado pedido
            Dim tblConsultaProdutosEnviados As New DataTable 'tabela que irá guardar os produtos que foram enviados ao pedido
            Dim tblBuscaId As New DataTable 'tabela que irá guardar o id do pedido gravado
            Dim VlBruto, VlAcresc, VlDesc, TotalCalculado, desc, acresc As Double
            '1o-Exclui todas as cotações que não foram finalizadas para manter todos os dados da cotação iguais

            RealizaConecaoMysqlDataTable("update gw_compras_pedido set excluido=1 where idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and finalizado=0")


            'aqui entrá a rotina para inserir os dados de separação dos produtos
            'primeiro iremos buscar todos os produtos que não foram separados iguais e inserir no pedido , usando o id da separação devolvido
            tblbusca = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor,idloja_separada")
            If tblbusca.Rows.Count > 0 Then
                'entra aqui quando existir pedidos nos produtos que foram separados
                'e irá fazer o looping de todos os produtos com o fornecedor e idloja separada
                For i = 0 To tblbusca.Rows.Count - 1
                    'usar para gerar o numero do pedido .vai ser um número
                    GeraNumeroPedido() 'gera novo número de pedidoo a cada looping
                    tblProdutosPedido = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_fornecedor='" & tblbusca.Rows(i).Item("codigo_fornecedor") & "' and idloja_separada='" & tblbusca.Rows(i).Item("idloja_separada") & "' and numero_cotacao='" & _numeroCotacao & "'")
                    For x = 0 To tblProdutosPedido.Rows.Count - 1
                        'aqui irá realizar a inserção de todos os produtos ao pedido usando o ID da separação
                        tblConsultaProdutosEnviados = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_fornecedor_vencedor='" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor") & "' and codigo_produto='" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "' and numero_cotacao='" & _numeroCotacao & "'")
                        If tblConsultaProdutosEnviados.Rows.Count > 0 Then
                            'primeiro vamos realizar o calculo dos totais e as divisões de acresc e desc
                            desc = 0 'definir zero
                            acresc = 0
                            If tblConsultaProdutosEnviados.Rows(0).Item("qtd_divisao") > 0 Then
                                _qtdProduto = tblConsultaProdutosEnviados.Rows(0).Item("qtd_divisao")
                            Else
                                _qtdProduto = tblConsultaProdutosEnviados.Rows(0).Item("qtd")
                            End If
                            If tblConsultaProdutosEnviados.Rows(0).Item("desconto") > 0 Then
                                desc = tblConsultaProdutosEnviados.Rows(0).Item("desconto") / _qtdProduto
                            End If
                            If tblConsultaProdutosEnviados.Rows(0).Item("acrescimo") > 0 Then
                                acresc = tblConsultaProdutosEnviados.Rows(0).Item("acrescimo") / _qtdProduto
                            End If
                            VlBruto = tblConsultaProdutosEnviados.Rows(0).Item("unitario") * tblProdutosPedido.Rows(x).Item("qtd")
                            VlDesc = desc * tblProdutosPedido.Rows(x).Item("qtd")
                            VlAcresc = acresc * tblProdutosPedido.Rows(x).Item("qtd")
                            TotalCalculado = VlBruto + VlAcresc - VlDesc
                            'agora irá inserir o total calculado de cada produto no pedido finalmente ao final das contas.
                            ConsultaMysqlParametros("insert into gw_compras_pedido (idloja,fantasia_lancamento,razao_lancamento,numero_cotacao,numero_pedido,codigo_produto,codigo_fornecedor,idloja_pedido) values ('" & _idLojaCadastro & "',@p0,@p1,'" & _numeroCotacao & "','" & _numeroPedido & "','" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "','" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor") & "','" & tblProdutosPedido.Rows(x).Item("idloja_separada") & "')", If(NomeFantasia, ""), If(RazaoSocial, ""))
                            tblBuscaId = RealizaConecaoMysqlDataTable("select id from gw_compras_pedido where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and numero_pedido='" & _numeroPedido & "' and codigo_fornecedor='" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor") & "' and codigo_produto='" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "' and idloja_pedido='" & tblProdutosPedido.Rows(x).Item("idloja_separada") & "'")
                            If tblBuscaId.Rows.Count > 0 Then
                                _idLancamento = CInt(tblBuscaId.Rows(0).Item("id"))
                                ConsultaMysqlParametros("update gw_compras_pedido set numero_caixa='" & NumeroCaixa & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador=@p0,data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_produto='" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "',descricao_produto=@p1,grupo=@p2,subgrupo=@p3,qtd='" & FormataMoedaMysql4CasasDecimais(tblProdutosPedido.Rows(x).Item("qtd")) & "',und_compra=@p4,unitario='" & FormataMoedaMysql4CasasDecimais(tblConsultaProdutosEnviados.Rows(0).Item("unitario")) & "',subtotal='" & FormataMoedaMysql(VlBruto) & "',acrescimo='" & FormataMoedaMysql(VlAcresc) & "',desconto='" & FormataMoedaMysql(VlDesc) & "',total='" & FormataMoedaMysql(TotalCalculado) & "',ultimo_preco='" & FormataMoedaMysql(tblConsultaProdutosEnviados.Rows(0).Item("ult_preco")) & "',codigo_fornecedor='" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor") & "',fantasia_fornecedor=@p5,razao_fornecedor=@p6,valor_minimo='" & FormataMoedaMysql(tblConsultaProdutosEnviados.Rows(0).Item("valor_minimo")) & "',diferenca='" & FormataMoedaMysql(tblConsultaProdutosEnviados.Rows(0).Item("diferenca")) & "',forma_pagamento=@p7,dias_entrega='" & tblConsultaProdutosEnviados.Rows(0).Item("dias_entrega") & "',telefone=@p8,contato=@p9,email=@p10,previsao_entrega='" & FormataDataMysql(tblConsultaProdutosEnviados.Rows(0).Item("previsao")) & "',bonificada='" & tblConsultaProdutosEnviados.Rows(0).Item("bonificada") & "',idloja_pedido='" & tblProdutosPedido.Rows(x).Item("idloja_separada") & "',fantasia_pedido=@p11,razao_pedido=@p12,observacao_estoque=@p13 where id='" & _idLancamento & "'", If(NomeUsuarioAbertura, ""), tblConsultaProdutosEnviados.Rows(0).Item("descricao_produto").ToString, tblConsultaProdutosEnviados.Rows(0).Item("grupo").ToString, tblConsultaProdutosEnviados.Rows(0).Item("subgrupo").ToString, tblConsultaProdutosEnviados.Rows(0).Item("und_compra").ToString, tblProdutosPedido.Rows(x).Item("fantasia").ToString, tblProdutosPedido.Rows(x).Item("razao").ToString, tblConsultaProdutosEnviados.Rows(0).Item("forma_pagamento").ToString, tblConsultaProdutosEnviados.Rows(0).Item("telefone").ToString, tblConsultaProdutosEnviados.Rows(0).Item("contato").ToString, tblConsultaProdutosEnviados.Rows(0).Item("email").ToString, tblProdutosPedido.Rows(x).Item("fantasia_separada").ToString, utilitarios.ObterNomeEmpresaPeloCodigoInformado(CInt(tblProdutosPedido.Rows(x).Item("idloja_separada")), False), tblConsultaProdutosEnviados.Rows(0).Item("observacao").ToString)
                            Else
                                'se não conseguiu gravar ou executou algum problema na inserção o código ira estoirar aqui.
                                Throw New Exception("Erro ao gravar o pedido na tabela,operação cancelada!")
                            End If
                        Else
                            Throw New Exception("Não foi possível encontrar o produto:" & tblProdutosPedido.Rows(x).Item("descricao") & " na tabela cotação!")
                        End If
                    Next
                Next

            Else
                'aqui irá pesquisar todos os vencedores e incluir os dados no pedido.
                tblbusca = RealizaConecaoMysqlDataTable("select codigo_fornecedor_vencedor,fantasia_fornecedor_vencedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 group by codigo_fornecedor_vencedor")
                If tblbusca.Rows.Count > 0 Then
                    'agora vamos fazer a inserção dos produtos por fornecedores vencedores.
                    For i = 0 To tblbusca.Rows.Count - 1
                        GeraNumeroPedido() 'vamos gerar a cada looping um número de pedido novo
                        tblProdutosPedido = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_fornecedor_vencedor='" & tblbusca.Rows(i).Item("codigo_fornecedor_vencedor") & "' and numero_cotacao='" & _numeroCotacao & "'")
                        If tblProdutosPedido.Rows.Count > 0 Then
                            For x = 0 To tblProdutosPedido.Rows.Count - 1
                                'aqui irá calcular as divisões e calculos
                                desc = 0 'definir zero
                                acresc = 0
                                If tblProdutosPedido.Rows(x).Item("qtd_divisao") > 0 Then
                                    _qtdProduto = tblProdutosPedido.Rows(x).Item("qtd_divisao")
                                Else
                                    _qtdProduto = tblProdutosPedido.Rows(x).Item("qtd")
                                End If
                                If tblProdutosPedido.Rows(x).Item("desconto") > 0 Then
                                    desc = tblProdutosPedido.Rows(x).Item("desconto") / tblProdutosPedido.Rows(x).Item("qtd")
                                End If
                                If tblProdutosPedido.Rows(x).Item("acrescimo") > 0 Then
                                    acresc = tblProdutosPedido.Rows(x).Item("acrescimo") / tblProdutosPedido.Rows(x).Item("qtd")
                                End If
                                VlBruto = tblProdutosPedido.Rows(x).Item("unitario") * _qtdProduto
                                VlDesc = tblProdutosPedido.Rows(x).Item("desconto")
                                VlAcresc = tblProdutosPedido.Rows(x).Item("acrescimo")
                                TotalCalculado = VlBruto + VlAcresc - VlDesc
                                'agora irá inserir o total calculado de cada produto no pedido finalmente ao final das contas.
                                ConsultaMysqlParametros("insert into gw_compras_pedido (idloja,fantasia_lancamento,razao_lancamento,numero_cotacao,numero_pedido,codigo_produto,codigo_fornecedor,idloja_pedido) values ('" & _idLojaCadastro & "',@p0,@p1,'" & _numeroCotacao & "','" & _numeroPedido & "','" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "','" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor_vencedor") & "','" & _idLojaCadastro & "')", If(NomeFantasia, ""), If(RazaoSocial, ""))
                                tblBuscaId = RealizaConecaoMysqlDataTable("select id from gw_compras_pedido where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and numero_pedido='" & _numeroPedido & "' and codigo_fornecedor='" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor_vencedor") & "' and codigo_produto='" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "' and idloja_pedido='" & _idLojaCadastro & "'")
                                If tblBuscaId.Rows.Count > 0 Then
                                    _idLancamento = CInt(tblBuscaId.Rows(0).Item("id"))
                                    ConsultaMysqlParametros("update gw_compras_pedido set numero_caixa='" & NumeroCaixa & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador=@p0,data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_produto='" & tblProdutosPedido.Rows(x).Item("codigo_produto") & "',descricao_produto=@p1,grupo=@p2,subgrupo=@p3,qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "',und_compra=@p4,unitario='" & FormataMoedaMysql4CasasDecimais(tblProdutosPedido.Rows(x).Item("unitario")) & "',subtotal='" & FormataMoedaMysql(VlBruto) & "',acrescimo='" & FormataMoedaMysql(VlAcresc) & "',desconto='" & FormataMoedaMysql(VlDesc) & "',total='" & FormataMoedaMysql(TotalCalculado) & "',ultimo_preco='" & FormataMoedaMysql(tblProdutosPedido.Rows(x).Item("ult_preco")) & "',codigo_fornecedor='" & tblProdutosPedido.Rows(x).Item("codigo_fornecedor_vencedor") & "',fantasia_fornecedor=@p5,razao_fornecedor=@p6,valor_minimo='" & FormataMoedaMysql(tblProdutosPedido.Rows(x).Item("valor_minimo")) & "',diferenca='" & FormataMoedaMysql(tblProdutosPedido.Rows(x).Item("diferenca")) & "',forma_pagamento=@p7,dias_entrega='" & tblProdutosPedido.Rows(x).Item("dias_entrega") & "',telefone=@p8,contato=@p9,email=@p10,previsao_entrega='" & FormataDataMysql(tblProdutosPedido.Rows(x).Item("previsao")) & "',bonificada='" & tblProdutosPedido.Rows(x).Item("bonificada") & "',idloja_pedido='" & _idLojaCadastro & "',fantasia_pedido=@p11,razao_pedido=@p12,observacao_estoque=@p13 where id='" & _idLancamento & "'", If(NomeUsuarioAbertura, ""), tblProdutosPedido.Rows(x).Item("descricao_produto").ToString, tblProdutosPedido.Rows(x).Item("grupo").ToString, tblProdutosPedido.Rows(x).Item("subgrupo").ToString, tblProdutosPedido.Rows(x).Item("und_compra").ToString, tblProdutosPedido.Rows(x).Item("fantasia_fornecedor_vencedor").ToString, tblProdutosPedido.Rows(x).Item("razao_fornecedor_vencedor").ToString, tblProdutosPedido.Rows(x).Item("forma_pagamento").ToString, tblProdutosPedido.Rows(x).Item("telefone").ToString, tblProdutosPedido.Rows(x).Item("contato").ToString, tblProdutosPedido.Rows(x).Item("email").ToString, If(NomeFantasia, ""), If(RazaoSocial, ""), tblProdutosPedido.Rows(x).Item("observacao").ToString)
                                Else
                                    'se não conseguiu gravar ou executou algum problema na inserção o código ira estoirar aqui.
                                    Throw New Exception("Erro ao gravar o pedido na tabela,operação cancelada!")
                                End If
                            Next
                        Else
                            Throw New Exception("Não foi possível selecionar os produtos do fornecedor: " & tblbusca.Rows(i).Item("fantasia_fornecedor_vencedor"))
                        End If
                    Next
                Else
                    Throw New Exception("Não foi possível selecionar os vencedores!")
                End If
            End If
            '2o - PROCESSO FINALIZAR TODOS OS PROCESSOS , TANTO NA TABELA DE FORNECEDORES VENCEDORES COMO TAMBÉM NA GESTÃO DE COMPRAS
            ConsultaMysqlParametros("update gw_compras_cotacao_fornecedores set finalizado=1,datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador=@p0 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'", If(NomeUsuarioAbertura, ""))
            ConsultaMysqlParametros("update gw_compras_cotacao set finalizado=1,datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador=@p0 where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'", If(NomeUsuarioAbertura, ""))
            RealizaConecaoMysqlDataTable("update gw_compras_pedido set finalizado=1 where idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and excluido=0")
            '3o-FINALIZA A SOLICITAÇÃO DE COMPRA COMO ATENDIDA
            solicitacao.numero_cotacao = _numeroCotacao
            solicitacao.FinalizaSolicitacaoCotacao()
            '4o-IMPRIMIR OS PEDIDOS
            ImprimePedidoRealizado()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
