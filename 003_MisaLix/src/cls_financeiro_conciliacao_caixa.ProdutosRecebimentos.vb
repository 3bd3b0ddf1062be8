' Builds the tables that a cash-closing reconciliation screen shows for one store and one closing.
' Every query runs through RealizaConecaoMysqlDataTable and is filtered by the class fields
' _idLojaCadastro and _numeroFechamento, so those fields must hold the intended store and closing
' before any method is called. For one order, products are read from live product movements or
' from the deleted-products table, and when the order has a card receipt row, every order sharing
' that row's grouping number is read with it. The other methods list an order's payment entries,
' the closing's cancelled products that have a reason, and its cash withdrawals. Each result table
' is built with fixed column names and types, so callers get the columns even when no rows match.
Imports MySql.Data.MySqlClient

Partial Public Class cls_financeiro_conciliacao_caixa
#Region "Atributos"
#End Region
    ''' <summary>
    ''' pedidoExcluido picks the source table: False reads gw_produto_mov rows with excluido=0, True
    ''' reads gw_produtos_excluidos. In both cases, if NumeroPedido has a gw_cartao_recebido row in
    ''' this closing, the read widens to every order sharing that row's numero_agrupamento.
    ''' Otherwise only NumeroPedido itself is read. The result always has the 14 columns declared
    ''' below, and it is empty when nothing matches.
    ''' </summary>
    Public Function CarregaInformacoesProdutosCupom(ByVal NumeroPedido As String, ByVal pedidoExcluido As Boolean) As DataTable
        Try
            'aqui vai ser onde irei fazer a verificação
            'se a pessoa esta no pedido do cupom ou no pedido que foi excluido e assim fazer os macetes
            Produto = Nothing
            ' A fresh cls_produto_venda is made on each call, and that one instance is reused for
            ' every row. Before its UnidadeVenda is read, each row reloads it by product code, so
            ' the Und column comes from the product record and not from the movement's und_venda
            ' column.
            Produto = New cls_produto_venda
            Dim dtbProdutos, dtbDetalhamento, dtbExcluidos As New DataTable
            dtbExcluidos.Columns.Add("Código", GetType(Double))
            dtbExcluidos.Columns.Add("Descrição", GetType(String))
            dtbExcluidos.Columns.Add("Valor Unitário", GetType(Double))
            dtbExcluidos.Columns.Add("Qtd", GetType(Double))
            dtbExcluidos.Columns.Add("Und", GetType(String))
            dtbExcluidos.Columns.Add("SubTotal", GetType(Double))
            dtbExcluidos.Columns.Add("Acréscimo", GetType(Double))
            dtbExcluidos.Columns.Add("Desconto", GetType(Double))
            dtbExcluidos.Columns.Add("Serviço", GetType(Double))
            dtbExcluidos.Columns.Add("Total", GetType(Double))
            dtbExcluidos.Columns.Add("Data", GetType(String))
            dtbExcluidos.Columns.Add("Atendente", GetType(String))
            ' Rows added with the product's sales unit fill Nº Ctrl from the source row's mesa
            ' column and Nº Pedido from numero_pedido.
            dtbExcluidos.Columns.Add("Nº Ctrl", GetType(Double))
            dtbExcluidos.Columns.Add("Nº Pedido", GetType(Double))
            ' Both halves share the same shape: look the order up in the card receipts, widen to
            ' its group when found, otherwise read only this order.
            If pedidoExcluido = False Then
                'se o cupom estiver em aberto
                dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" & _idLojaCadastro & "' and numero_fechamento='" & _numeroFechamento & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "'")
                If dtbDetalhamento.Rows.Count > 0 Then
                    'tem produtos relacionado ao cupom
                    dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" & _idLojaCadastro & "' and numero_fechamento='" & _numeroFechamento & "' and numero_agrupamento='" & dtbDetalhamento.Rows(0)("numero_agrupamento") & "'")
                    If dtbDetalhamento.Rows.Count > 0 Then
                        'nesse if, o pedido que estou sempre é primeiro, ou seja ele sempre vai ser o pedido que está no cupom que comporta os outros pedidos
                        For i As Integer = 0 To dtbDetalhamento.Rows.Count - 1 Step 1
                            ' numero_abertura is matched against _numeroFechamento. Rows come out
                            ' in receipt-row order across orders and sorted by descricao within
                            ' each order.
                            dtbProdutos = RealizaConecaoMysqlDataTable("select modulo,codigo_produto,descricao,unitario,qtd,und_venda,subtotal,acrescimo,desconto,servico,total_produto,datahora_pedido,nome_atendente,mesa,numero_pedido from gw_produto_mov where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_pedido='" & dtbDetalhamento.Rows(i)("numero_pedido") & "' and numero_abertura='" & _numeroFechamento & "' order by descricao asc")
                            If dtbProdutos.Rows.Count > 0 Then
                                For a As Integer = 0 To dtbProdutos.Rows.Count - 1 Step 1
                                    Produto.IdLojaCadastro = _idLojaCadastro
                                    Produto.CodigoProduto = dtbProdutos.Rows(a)("codigo_produto")
                                    ' The empty second argument is passed as is. This call must
                                    ' come before Produto.UnidadeVenda is read in the next line,
                                    ' or the unit of the previous row's product would be used.
                                    Produto.CarregaVariaveisProdutoSelecionado(dtbProdutos.Rows(a)("codigo_produto"), "")
                                    ' SubTotal is worked out here as unitario times qtd, so 2.5 x
                                    ' 4 gives 10. Acréscimo, Desconto, Serviço and Total come
                                    ' from the row.
                                    dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), Produto.UnidadeVenda, (CDbl(dtbProdutos.Rows(a)("unitario"))) * (CDbl(dtbProdutos.Rows(a)("qtd"))), dtbProdutos.Rows(a)("acrescimo"), dtbProdutos.Rows(a)("desconto"), dtbProdutos.Rows(a)("servico"), dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), dtbProdutos.Rows(a)("mesa"), dtbProdutos.Rows(a)("numero_pedido"))
                                Next
                            End If
                        Next
                    End If
                Else
                    ' With no receipt row, only this order's live products are listed, with no
                    ' grouping expansion.
                    dtbProdutos = RealizaConecaoMysqlDataTable("select modulo,codigo_produto,descricao,unitario,qtd,und_venda,subtotal,acrescimo,desconto,servico,total_produto,datahora_pedido,nome_atendente,mesa,numero_pedido from gw_produto_mov where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and numero_abertura='" & _numeroFechamento & "' order by descricao asc")
                    If dtbProdutos.Rows.Count > 0 Then
                        For a As Integer = 0 To dtbProdutos.Rows.Count - 1 Step 1
                            Produto.IdLojaCadastro = _idLojaCadastro
                            Produto.CodigoProduto = dtbProdutos.Rows(a)("codigo_produto")
                            Produto.CarregaVariaveisProdutoSelecionado(dtbProdutos.Rows(a)("codigo_produto"), "")
                            ' When the order has no receipt, SubTotal, Acréscimo, Desconto and
                            ' Serviço are taken straight from the row.
                            dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), Produto.UnidadeVenda, dtbProdutos.Rows(a)("subtotal"), dtbProdutos.Rows(a)("acrescimo"), dtbProdutos.Rows(a)("desconto"), dtbProdutos.Rows(a)("servico"), dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), dtbProdutos.Rows(a)("mesa"), dtbProdutos.Rows(a)("numero_pedido"))
                        Next
                    End If
                End If
            Else
                ' Same receipt lookup as the live branch, so a deleted order that was part of a
                ' grouped receipt brings in the deleted products of every order in that group.
                dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" & _idLojaCadastro & "' and numero_fechamento='" & _numeroFechamento & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "'")
                If dtbDetalhamento.Rows.Count > 0 Then
                    'tem produtos relacionado ao cupom
                    dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_cartao_recebido where idloja='" & _idLojaCadastro & "' and numero_fechamento='" & _numeroFechamento & "' and numero_agrupamento='" & dtbDetalhamento.Rows(0)("numero_agrupamento") & "'")
                    If dtbDetalhamento.Rows.Count > 0 Then
                        For i As Integer = 0 To dtbDetalhamento.Rows.Count - 1 Step 1
                            'se o cupom tiver sido cancelado
                            dtbProdutos = RealizaConecaoMysqlDataTable("select qtd,codigo_produto,descricao_produto as descricao,unitario,unitario,total as total_produto,datahora as datahora_pedido,nome_gerente as nome_atendente,mesa,numero_pedido from gw_produtos_excluidos where idloja='" & _idLojaCadastro & "' and numero_pedido='" & dtbDetalhamento.Rows(i)("numero_pedido") & "' and numero_abertura='" & _numeroFechamento & "' order by descricao asc")
                            If dtbProdutos.Rows.Count > 0 Then
                                For a As Integer = 0 To dtbProdutos.Rows.Count - 1 Step 1
                                    If pedidoExcluido = False Then
                                        dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), dtbProdutos.Rows(a)("und_venda"), dtbProdutos.Rows(a)("subtotal"), dtbProdutos.Rows(a)("acrescimo"), dtbProdutos.Rows(a)("desconto"), dtbProdutos.Rows(a)("servico"), dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), IIf(dtbProdutos.Rows(a)("modulo") = "DELIVERY", dtbProdutos.Rows(a)("numero_pedido"), dtbProdutos.Rows(a)("mesa")), dtbProdutos.Rows(a)("numero_pedido"))
                                    Else
                                        Produto.IdLojaCadastro = _idLojaCadastro
                                        Produto.CodigoProduto = dtbProdutos.Rows(a)("codigo_produto")
                                        Produto.CarregaVariaveisProdutoSelecionado(dtbProdutos.Rows(a)("codigo_produto"), "")
                                        ' SubTotal, Acréscimo, Desconto and Serviço are written as
                                        ' 0, and Total takes the deleted row's total. So 3 units
                                        ' at 4.00 with a stored total of 12 appear as SubTotal 0
                                        ' and Total 12.
                                        dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), Produto.UnidadeVenda, 0, 0, 0, 0, dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), dtbProdutos.Rows(a)("mesa"), dtbProdutos.Rows(a)("numero_pedido"))
                                    End If
                                Next
                            End If
                        Next
                    End If
                Else
                    'se o cupom tiver sido cancelado
                    dtbProdutos = RealizaConecaoMysqlDataTable("select qtd,codigo_produto,descricao_produto as descricao,unitario,unitario,total as total_produto,datahora as datahora_pedido,nome_gerente as nome_atendente,mesa,numero_pedido from gw_produtos_excluidos where idloja='" & _idLojaCadastro & "' and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedido) & "' and numero_abertura='" & _numeroFechamento & "' order by descricao asc")
                    If dtbProdutos.Rows.Count > 0 Then
                        For a As Integer = 0 To dtbProdutos.Rows.Count - 1 Step 1
                            If pedidoExcluido = False Then
                                dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), dtbProdutos.Rows(a)("und_venda"), dtbProdutos.Rows(a)("subtotal"), dtbProdutos.Rows(a)("acrescimo"), dtbProdutos.Rows(a)("desconto"), dtbProdutos.Rows(a)("servico"), dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), IIf(dtbProdutos.Rows(a)("modulo") = "DELIVERY", dtbProdutos.Rows(a)("numero_pedido"), dtbProdutos.Rows(a)("mesa")), dtbProdutos.Rows(a)("numero_pedido"))
                            Else
                                Produto.IdLojaCadastro = _idLojaCadastro
                                Produto.CodigoProduto = dtbProdutos.Rows(a)("codigo_produto")
                                Produto.CarregaVariaveisProdutoSelecionado(dtbProdutos.Rows(a)("codigo_produto"), "")
                                ' Same row layout as the grouped branch: sales unit from the
                                ' reloaded product, zero adjustments, stored total.
                                dtbExcluidos.Rows.Add(dtbProdutos.Rows(a)("codigo_produto"), dtbProdutos.Rows(a)("descricao"), dtbProdutos.Rows(a)("unitario"), dtbProdutos.Rows(a)("qtd"), Produto.UnidadeVenda, 0, 0, 0, 0, dtbProdutos.Rows(a)("total_produto"), dtbProdutos.Rows(a)("datahora_pedido"), dtbProdutos.Rows(a)("nome_atendente"), dtbProdutos.Rows(a)("mesa"), dtbProdutos.Rows(a)("numero_pedido"))

                            End If
                        Next
                    End If
                End If
            End If
            ' Rows from whichever branch ran are returned together. An order found in neither
            ' table gives an empty table that still has its columns.
            Return dtbExcluidos
        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the message; the original exception
            ' type and stack trace are not kept.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the payment entries of a single order in the current closing. Grouped orders are not
    ''' expanded here, so each order's receipts must be asked for separately.
    ''' </summary>
    Public Function CarregaInformacoesRecebimentoCupom(numeroPedido As String) As DataTable
        Try
            Dim dtbDetalhamento, dtbRecebimento As New DataTable
            dtbRecebimento.Columns.Add("Descrição", GetType(String))
            dtbRecebimento.Columns.Add("Espécie", GetType(String))
            dtbRecebimento.Columns.Add("Valor", GetType(Double))
            ' gw_caixa_detalha is filtered by numero_fechamento, and only entries with excluido=0
            ' are read. descricao, tipo and valor map in that order to Descrição, Espécie and
            ' Valor.
            dtbDetalhamento = RealizaConecaoMysqlDataTable("select descricao,tipo,valor from gw_caixa_detalha where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_pedido='" & MySqlHelper.EscapeString(numeroPedido) & "' and numero_fechamento='" & _numeroFechamento & "'")
            If dtbDetalhamento.Rows.Count > 0 Then
                For i As Integer = 0 To dtbDetalhamento.Rows.Count - 1 Step 1
                    dtbRecebimento.Rows.Add(dtbDetalhamento.Rows(i)("descricao"), dtbDetalhamento.Rows(i)("tipo"), dtbDetalhamento.Rows(i)("valor"))
                Next
            End If
            ' An order with no entries returns the three-column table with no rows.
            Return dtbRecebimento
        Catch ex As Exception
            ' Rethrown with the message only, as in the other methods.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists every product deleted in the current closing that has a reason recorded, across all
    ''' orders and modules.
    ''' </summary>
    Public Function CarregaInformacoesProdutosCancelados() As DataTable
        Try
            Dim dtbDetalhamento, dtbCancelados As New DataTable
            dtbCancelados.Columns.Add("Código", GetType(Double))
            dtbCancelados.Columns.Add("Descrição", GetType(String))
            dtbCancelados.Columns.Add("Valor Unitário", GetType(Double))
            dtbCancelados.Columns.Add("Qtd", GetType(Double))
            dtbCancelados.Columns.Add("Total", GetType(Double))
            dtbCancelados.Columns.Add("Data", GetType(String))
            dtbCancelados.Columns.Add("Op.Caixa", GetType(String))
            dtbCancelados.Columns.Add("Gerente", GetType(String))
            dtbCancelados.Columns.Add("Módulo", GetType(String))
            dtbCancelados.Columns.Add("Nº Ctrl", GetType(Double))
            dtbCancelados.Columns.Add("Período", GetType(String))
            dtbCancelados.Columns.Add("Nº Pedido", GetType(Double))
            dtbCancelados.Columns.Add("Motivo", GetType(String))
            ' motivo<>'' drops rows with an empty reason. Under SQL comparison rules it also drops
            ' rows whose motivo is NULL, so deletions recorded without a reason never appear.
            dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_produtos_excluidos where idloja='" & _idLojaCadastro & "' and numero_abertura='" & _numeroFechamento & "' and motivo<>''")
            If dtbDetalhamento.Rows.Count > 0 Then
                For i As Integer = 0 To dtbDetalhamento.Rows.Count - 1 Step 1
                    ' Op.Caixa takes nome_operador and Gerente takes nome_gerente. Nº Ctrl is
                    ' filled from mesa and Período from periodo. Values are converted to the
                    ' declared column types as each row is added.
                    dtbCancelados.Rows.Add(dtbDetalhamento.Rows(i)("codigo_produto"), dtbDetalhamento.Rows(i)("descricao_produto"), dtbDetalhamento.Rows(i)("unitario"), dtbDetalhamento.Rows(i)("qtd"), dtbDetalhamento.Rows(i)("total"), dtbDetalhamento.Rows(i)("datahora"), dtbDetalhamento.Rows(i)("nome_operador"), dtbDetalhamento.Rows(i)("nome_gerente"), dtbDetalhamento.Rows(i)("modulo"), dtbDetalhamento.Rows(i)("mesa"), dtbDetalhamento.Rows(i)("periodo"), dtbDetalhamento.Rows(i)("numero_pedido"), dtbDetalhamento.Rows(i)("motivo"))
                Next
            End If
            ' The 13-column table is returned even when the closing has no qualifying deletions.
            Return dtbCancelados
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the cash withdrawals made in the current closing, showing who did them, the amount,
    ''' when, and the description.
    ''' </summary>
    Public Function CarregaInformacoesRetiradas() As DataTable
        Try
            Dim dtbDetalhamento, dtbRetiradas As New DataTable
            dtbRetiradas.Columns.Add("Operador Cx", GetType(String))
            dtbRetiradas.Columns.Add("Gerente", GetType(String))
            dtbRetiradas.Columns.Add("Valor", GetType(Double))
            dtbRetiradas.Columns.Add("Data", GetType(String))
            dtbRetiradas.Columns.Add("Descrição", GetType(String))
            ' Only gw_pagamento_caixa rows with excluido=0 and setor exactly 'RETIRADA' count as
            ' withdrawals. Other setor values in the same table are left out.
            dtbDetalhamento = RealizaConecaoMysqlDataTable("select * from gw_pagamento_caixa where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_abertura='" & _numeroFechamento & "' and setor='RETIRADA'")
            If dtbDetalhamento.Rows.Count > 0 Then
                For i As Integer = 0 To dtbDetalhamento.Rows.Count - 1 Step 1
                    ' nome_operador and nome_gerente map to Operador Cx and Gerente, followed by
                    ' valor, datahora and descricao in column order.
                    dtbRetiradas.Rows.Add(dtbDetalhamento.Rows(i)("nome_operador"), dtbDetalhamento.Rows(i)("nome_gerente"), dtbDetalhamento.Rows(i)("valor"), dtbDetalhamento.Rows(i)("datahora"), dtbDetalhamento.Rows(i)("descricao"))
                Next
            End If
            ' A closing with no withdrawals returns the five-column table with no rows.
            Return dtbRetiradas
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
