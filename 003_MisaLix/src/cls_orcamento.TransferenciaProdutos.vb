' Records, finalizes, removes and cancels product transfers tied to a budget. Each transfer is a
' row of gw_orcamento_transferencia keyed by store, launch number, budget number, product and
' operation. GravaProdutoTransferencia finds or creates the row for that key and fills it from
' budget, client, product and Transferencia data. FinalizaTransferenciaProdutoOrcamento turns each
' unfinalized row of a launch into a stock movement through the shared estoque object and sets
' finalizado=1. CancelaLancamentoTransferencia posts the opposite movement and sets finalizado
' back to 0, while ExcluiProdutoTransferenciaOrcamento only flags rows as excluido, which every
' query here then skips.
Imports MisaLix.cls_cotacao
Imports MisaLix.cls_produto_venda
Imports MySql.Data.MySqlClient
Partial Public Class cls_orcamento

    ''' <summary>
    ''' Saves one product line of a transfer launch, creating its row on the first save and
    ''' overwriting all of its columns on every save.
    ''' </summary>
    Sub GravaProdutoTransferencia()
        Try
            ' The update below writes budget fields such as _dataOrcamento and Cliente, so a
            ' failed load stops here before any row is inserted.
            If CarregaVariaveisOrcamento(False, False) = False Then
                Throw New Exception("Não foi possível selecionar os dados do orçamento,operação cancelada!")
            End If
            ' The stock company and product code are set before the load call, so the product
            ' columns copied into the row come from that company and code.
            Produto.IdLojaCadastro = Transferencia.CodigoEmpresaEstoque
            Produto.CodigoProduto = Transferencia.codigoProduto
            If Produto.CarregaVariaveisProdutoSelecionado(Transferencia.codigoProduto, "") = False Then
                Throw New Exception("Não foi possível selecionar os dados do produto,operação cancelda!")
            End If
            Dim dados As DataTable = New DataTable
            Dim idTransferencia As Integer = 0

            ' The generated number is written back into Transferencia. Example: the first product
            ' saved with NumeroLancamento 0 gets a new number N, and a second product saved
            ' afterwards sees N > 0 and joins the same launch.
            If Transferencia.NumeroLancamento <= 0 Then
                Transferencia.NumeroLancamento = GeraNumeroTransferencia()
            End If

            ' Find-or-insert keeps a single active row per store, launch, budget, product and
            ' operation, so saving the same product again updates it instead of duplicating it.
            ' Appending "" turns Nothing into an empty string before escaping.
            dados = RealizaConecaoMysqlDataTable("select id from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "' and codigo_produto='" & MySqlHelper.EscapeString(Transferencia.codigoProduto & "") & "' and operacao='" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "' limit 0,1")
            If dados.Rows.Count > 0 Then
                idTransferencia = dados.Rows(0).Item("id")
            Else
                ' Only the key columns are inserted; the row is then read back by the same key to
                ' get its id, and every other column is filled by the update below.
                RealizaConecaoMysqlDataTable("insert into gw_orcamento_transferencia (idloja,numero_lancamento,numero_orcamento,codigo_produto,operacao) values ('" & _idLojaCadastro & "','" & Transferencia.NumeroLancamento & "','" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "','" & MySqlHelper.EscapeString(Transferencia.codigoProduto & "") & "','" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "')")
                dados = RealizaConecaoMysqlDataTable("select id from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "' and codigo_produto='" & MySqlHelper.EscapeString(Transferencia.codigoProduto & "") & "' and operacao='" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "' limit 0,1")
                If dados.Rows.Count > 0 Then
                    idTransferencia = dados.Rows(0).Item("id")
                Else
                    ' Reached only when the just-inserted row cannot be read back by its key, so
                    ' nothing is updated.
                    Throw New Exception("Não foi possível obter os dados da transferência!")
                End If

            End If

            ' Every descriptive column is rewritten on each save. Both datahora and
            ' datahora_lancamento get the current time, and both data_base and data_operacao get
            ' Transferencia.DataOperacao; data_base is later used as the stock date. preco_venda
            ' comes from Transferencia.ValorUnitario, not from the product.
            RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set " & _
                           "numero_caixa='" & NumeroCaixa & "'," & _
                           "codigo_operador='" & CodigoUsuarioAbertura & "'," & _
                           "nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "'," & _
                           "datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                           "data_base='" & FormataDataMysql(Transferencia.DataOperacao) & "'," & _
                           "codigo_cliente='" & Cliente.Codigo & "'," & _
                           "cliente_fantasia='" & MySqlHelper.EscapeString(Cliente.NomeFantasia & "") & "'," & _
                           "cliente_razao='" & MySqlHelper.EscapeString(Cliente.RazaoEmpresa & "") & "'," & _
                           "data_orcamento='" & FormataDataMysql(_dataOrcamento) & "'," & _
                           "data_operacao='" & FormataDataMysql(Transferencia.DataOperacao) & "'," & _
                           "datahora_lancamento='" & ObterDataHoraPadraoMysql() & "'," & _
                           "operacao='" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "'," & _
                           "idloja_estoque='" & Transferencia.CodigoEmpresaEstoque & "'," & _
                           "idloja_estoque_fantasia='" & MySqlHelper.EscapeString(Transferencia.FantasiaEmpresaEstoque & "") & "'," & _
                           "setor_estoque='" & MySqlHelper.EscapeString(Transferencia.SetorEstoque & "") & "'," & _
                           "sub_estoque='" & MySqlHelper.EscapeString(Transferencia.SubEstoque & "") & "'," & _
                           "codigo_produto='" & MySqlHelper.EscapeString(Produto.CodigoProduto & "") & "'," & _
                           "descricao_produto='" & MySqlHelper.EscapeString(Produto.DescricaoProduto & "") & "'," & _
                           "grupo='" & MySqlHelper.EscapeString(Produto.Grupo & "") & "'," & _
                           "subgrupo='" & MySqlHelper.EscapeString(Produto.SubGrupo & "") & "'," & _
                           "plano1_despesa='" & MySqlHelper.EscapeString(Produto.DespesaPlano1 & "") & "'," & _
                           "plano2_despesa='" & MySqlHelper.EscapeString(Produto.DespesaPlano2 & "") & "'," & _
                           "plano3_despesa='" & MySqlHelper.EscapeString(Produto.DespesaPlano3 & "") & "'," & _
                           "plano4_despesa='" & MySqlHelper.EscapeString(Produto.DespesaPlano4 & "") & "'," & _
                           "und_venda='" & MySqlHelper.EscapeString(Produto.UnidadeVenda & "") & "'," & _
                           "und_compra='" & MySqlHelper.EscapeString(Produto.UnidadeCompra & "") & "'," & _
                           "preco_compra='" & FormataMoedaMysql(Produto.PrecoCompra) & "'," & _
                           "preco_venda='" & FormataMoedaMysql(Transferencia.ValorUnitario) & "'," & _
                           "fator='" & FormataMoedaMysql(Produto.FatorProduto) & "'," & _
                           "qtd_venda='" & FormataMoedaMysql(Transferencia.QtdVenda) & "'," & _
                           "qtd_compra='" & FormataMoedaMysql(Transferencia.QtdCompra) & "'," & _
                           "qtd_venda_total='" & FormataMoedaMysql(Transferencia.QtdTotalVenda) & "'," & _
                           "valor_transferencia='" & FormataMoedaMysql(Transferencia.ValorTotal) & "'," & _
                           "qtd_compra_total='" & FormataMoedaMysql(Transferencia.QtdTotalCompra) & "' where id='" & idTransferencia & "'")

        Catch ex As Exception
            ' Callers receive a plain Exception carrying only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Posts the stock movement for every unfinalized row of the launch, for all of its products,
    ''' and marks each one finalized; utilitarios is optional and only drives a progress bar.
    ''' </summary>
    Sub FinalizaTransferenciaProdutoOrcamento(Optional utilitarios As cls_utilitarios = Nothing)
        Try
            ' The filter has no product condition, so all products of the launch, budget and
            ' operation are included; rows already finalized are left out.
            Dim dados As DataTable = RealizaConecaoMysqlDataTable("select * from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "' and operacao='" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "' and finalizado=0")
            If dados.Rows.Count > 0 Then
                For i As Integer = 0 To dados.Rows.Count - 1
                    If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoEditaValor(dados.Rows.Count, i + 1, "Finalizando aguarde...")

                    ' The movement date comes from the row's data_base, not from the current date.
                    estoque.Data.DataEstoque = dados.Rows(i).Item("data_base")
                    ' The stock direction is the reverse of the row's operation text. Example: a
                    ' row with operacao "ENTRADA" is posted as SAIDA from its idloja_estoque and
                    ' sub_estoque, and any other text is posted as ENTRADA.
                    If dados.Rows(i).Item("operacao") = "ENTRADA" Then
                        estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                        estoque.DadosEstoque.DescricaoOperacao = "Saída Transferência do Orçamento Nº: " & Transferencia.NumeroOrcamento & vbNewLine & "Cliente: " & dados.Rows(i).Item("cliente_fantasia") & vbNewLine & "Sub-Estoque: " & dados.Rows(i).Item("sub_estoque") & vbNewLine & "Operador: " & dados.Rows(i).Item("nome_operador")
                    Else
                        estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                        estoque.DadosEstoque.DescricaoOperacao = "Entrada Transferência do Orçamento Nº: " & Transferencia.NumeroOrcamento & vbNewLine & "Cliente: " & dados.Rows(i).Item("cliente_fantasia") & vbNewLine & "Sub-Estoque: " & dados.Rows(i).Item("sub_estoque") & vbNewLine & "Operador: " & dados.Rows(i).Item("nome_operador")
                    End If
                    ' The launch number is the movement's reference, which ties the stock entries
                    ' back to these rows.
                    estoque.DadosEstoque.NumeroReferencia = Transferencia.NumeroLancamento
                    estoque.DadosEstoque.SetorOperacao = SetorOperacao.ORCAMENTO_TRANSFERENCIA
                    estoque.DadosEstoque.SubEstoque = dados.Rows(i).Item("sub_estoque")

                    ' The stock company, product, quantities and sector all come from the saved
                    ' row, not from the current Produto, so the figures recorded at save time are
                    ' the ones posted.
                    estoque.Produto.IdLojaCadastro = dados.Rows(i).Item("idloja_estoque")
                    estoque.Produto.NomeFantasiaEmpresaOperacao = dados.Rows(i).Item("idloja_estoque_fantasia")
                    estoque.Produto.CodigoProduto = dados.Rows(i).Item("codigo_produto")
                    estoque.Produto.QtdUndVenda = dados.Rows(i).Item("qtd_venda")
                    estoque.Produto.QtdUndCompra = dados.Rows(i).Item("qtd_compra")
                    estoque.Produto.QtdTotalCompraInformada = dados.Rows(i).Item("qtd_compra_total")
                    estoque.Produto.QtdTotalVendaInformada = dados.Rows(i).Item("qtd_venda_total")
                    estoque.Produto.SetorEstoque = dados.Rows(i).Item("setor_estoque")
                    ' The movement is posted before the row is flagged. If a later row throws,
                    ' earlier rows stay finalized and a rerun picks up only the remaining ones.
                    estoque.GravaProdutoEstoqueNovo()


                    'ATUALIZA A TRANSFERENCIA
                    RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set finalizado=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & dados.Rows(i).Item("id") & "'")
                Next
            Else
                ' Also reached when every row is already finalized, so finalizing the same launch
                ' twice raises on the second call.
                Throw New Exception("Não foi possível selecionar este lançamento,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes one product line by setting excluido=1 and recording who did it and when.
    ''' </summary>
    Sub ExcluiProdutoTransferenciaOrcamento()
        Try
            ' The filter uses the same key as the find step in GravaProdutoTransferencia. Because
            ' every select requires excluido=0, the flagged row disappears from all later work,
            ' and saving that product again inserts a new row. Matching no row changes nothing.
            RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "' and operacao='" & MySqlHelper.EscapeString(Transferencia.ObterNomeSetorOperacao & "") & "' and codigo_produto='" & MySqlHelper.EscapeString(Transferencia.codigoProduto & "") & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes a finalized launch by posting the reverse stock movement for each finalized row and
    ''' clearing its flag.
    ''' </summary>
    Sub CancelaLancamentoTransferencia(Optional utilitarios As cls_utilitarios = Nothing)
        Try
            ' Unlike finalizing, there is no operacao filter, so finalized rows of both operations
            ' in the launch and budget are cancelled together.
            Dim dados As DataTable = RealizaConecaoMysqlDataTable("select * from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & MySqlHelper.EscapeString(Transferencia.NumeroOrcamento & "") & "' and finalizado=1")
            If dados.Rows.Count > 0 Then
                For i As Integer = 0 To dados.Rows.Count - 1
                    If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoEditaValor(dados.Rows.Count, i + 1, "Cancelando lançamento aguarde...")

                    estoque.Data.DataEstoque = dados.Rows(i).Item("data_base")
                    ' The direction is the opposite of the one used when finalizing. Example: an
                    ' "ENTRADA" row, posted as SAIDA on finalize, is posted here as ENTRADA with
                    ' the same quantities, so the two movements offset each other.
                    If dados.Rows(i).Item("operacao") = "ENTRADA" Then
                        estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                        estoque.DadosEstoque.DescricaoOperacao = "Cancelamento de Transferência do Orçamento Nº: " & Transferencia.NumeroOrcamento & vbNewLine & "Cliente: " & dados.Rows(i).Item("cliente_fantasia") & vbNewLine & "Sub-Estoque: " & dados.Rows(i).Item("sub_estoque") & vbNewLine & "Operador: " & dados.Rows(i).Item("nome_operador")
                    Else
                        estoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                        estoque.DadosEstoque.DescricaoOperacao = "Cancelamento de Transferência do Orçamento Nº: " & Transferencia.NumeroOrcamento & vbNewLine & "Cliente: " & dados.Rows(i).Item("cliente_fantasia") & vbNewLine & "Sub-Estoque: " & dados.Rows(i).Item("sub_estoque") & vbNewLine & "Operador: " & dados.Rows(i).Item("nome_operador")
                    End If
                    estoque.DadosEstoque.NumeroReferencia = Transferencia.NumeroLancamento
                    estoque.DadosEstoque.SetorOperacao = SetorOperacao.ORCAMENTO_TRANSFERENCIA
                    estoque.DadosEstoque.SubEstoque = dados.Rows(i).Item("sub_estoque")

                    estoque.Produto.IdLojaCadastro = dados.Rows(i).Item("idloja_estoque")
                    estoque.Produto.NomeFantasiaEmpresaOperacao = dados.Rows(i).Item("idloja_estoque_fantasia")
                    estoque.Produto.CodigoProduto = dados.Rows(i).Item("codigo_produto")
                    estoque.Produto.QtdUndVenda = dados.Rows(i).Item("qtd_venda")
                    estoque.Produto.QtdUndCompra = dados.Rows(i).Item("qtd_compra")
                    estoque.Produto.QtdTotalCompraInformada = dados.Rows(i).Item("qtd_compra_total")
                    estoque.Produto.QtdTotalVendaInformada = dados.Rows(i).Item("qtd_venda_total")
                    estoque.Produto.SetorEstoque = dados.Rows(i).Item("setor_estoque")
                    ' As in finalizing, the movement is written before the row's flag changes.
                    estoque.GravaProdutoEstoqueNovo()


                    'ALTERA A TRANSFERENCIA
                    RealizaConecaoMysqlDataTable("update gw_orcamento_transferencia set finalizado=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & dados.Rows(i).Item("id") & "'")
                Next
            Else
                ' Also reached when the launch has never been finalized, since only finalized rows
                ' are selected.
                Throw New Exception("Não foi possível selecionar este lançamento,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
