' Handles removing a purchase invoice entry and turning a purchase order into entry items, all
' through MySQL statements built as text and run by RealizaConecaoMysqlDataTable. Each removal is
' a soft delete: rows are flagged excluido=1 and stamped with the opening user and a
' server-formatted time, and every statement is limited to the current store and the entry's
' control number. ExcluirNfeJaEntregue must run its steps in order: block on settled accounts,
' delete the accounts, reverse stock, then flag the rows. GravaProdutoPedidoCompra fills the
' shared Emitente, ProdutoNfe and Faturamento objects one order row at a time and hands each to
' GravaItemNota.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports MisaLix.MdlFuncoesGerais
Imports MisaLix.GwDllEstoque
Partial Public Class cls_entrada_nota
    ''' <summary>
    ''' Turns any value into text and escapes it with MySqlHelper.EscapeString, so a quote inside a
    ''' code or name cannot end the quoted literal it is placed in. Every value built into the SQL
    ''' below goes through this, except the timestamp from ObterDataHoraPadraoMysql.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(valor))
    End Function
    ''' <summary>
    ''' Soft-deletes a single product line of the entry, chosen by store, supplier code from
    ''' Emitente and internal product code from ProdutoNfe. Those objects must already describe the
    ''' line before the call.
    ''' </summary>
    Public Function ExcluirProdutoNfe() As Boolean
        Try
            ' The excluido=0 filter makes a repeat call change nothing, so deleting the same line
            ' twice is harmless. Finance and stock are left untouched here.
            Call RealizaConecaoMysqlDataTable("update gw_compras_produto set excluido=1," & _
                                                 "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                                 "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                                 "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & TextoSql(Me.IdLojaCadastro) & "' and " & _
                                                 "codigo_fornecedor='" & TextoSql(Me.Emitente.CodigoFornecedor) & "' and " & _
                                                 "codigo_produto='" & TextoSql(ProdutoNfe.CodigoProdutoInterno) & "' and " & _
                                                 "identradanfe='" & TextoSql(_numeroControleNfe) & "'")

            ' Returns True whenever the statement runs without raising, even if no row matched.
            Return True
        Catch ex As Exception
            ' Errors are rethrown as a new Exception with only the original message, so callers
            ' catch a plain Exception.
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Cancels an entry that has already affected finance and stock. If any linked account is
    ''' settled, nothing is changed. Otherwise accounts are deleted, finalized items leave stock
    ''' again, and the entry, product and installment rows are flagged as deleted.
    ''' </summary>
    Public Function ExcluirNfeJaEntregue() As Boolean
        Try
            Dim tab_conta As String = ""
            Dim tab_produto As New DataTable
            ' Collects the account numbers that block the operation, one per line, for the error
            ' message.
            Dim contasNaoExcluidas As String = ""
            '1-EXCLUIR AS DUPLICATAS POIS ELAS ESTAO VINCULADAS AO CLI FOR 
            tab_produto = RealizaConecaoMysqlDataTable("select * from gw_compras_duplicatas where excluido=0 and " & _
                                                        "identradanfe='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "'")
            ' The first pass over the installments only checks and does not delete, so one settled
            ' account stops the operation before any account is removed.
            If tab_produto.Rows.Count > 0 Then
                For x = 0 To tab_produto.Rows.Count - 1
                    ' Installments with a numero_conta of zero or less have no linked account and
                    ' are skipped in both passes.
                    If CDbl(tab_produto.Rows(x).Item("numero_conta")) > 0 Then
                        Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                        Financeiro.DadosGerais.IdConta = tab_produto.Rows(x).Item("numero_conta")
                        ' A True result counts the account as settled and adds it to the blocking
                        ' list.
                        If Financeiro.VerificarContasCompensadas = True Then
                            If contasNaoExcluidas = "" Then
                                contasNaoExcluidas = "Nº Conta: " & tab_produto.Rows(x).Item("numero_conta")
                            Else
                                contasNaoExcluidas += vbCrLf & "Nº Conta: " & tab_produto.Rows(x).Item("numero_conta")
                            End If
                        End If
                    End If
                Next
            End If
            ' Throws with every settled account listed, not just the first one found.
            If Not contasNaoExcluidas = "" Then
                Throw New Exception("Existe conta(s) compensada(s) desta nota fiscal,operação cancelada!" & vbCrLf & contasNaoExcluidas)
            End If
            ' Second pass over the same installment rows. It only runs when no account was
            ' settled, and this time each linked account is deleted with the exclusion reason.
            If tab_produto.Rows.Count > 0 Then
                For y = 0 To tab_produto.Rows.Count - 1
                    If CDbl(tab_produto.Rows(y).Item("numero_conta")) > 0 Then
                        Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                        Financeiro.DadosGerais.IdConta = tab_produto.Rows(y).Item("numero_conta")
                        Financeiro.DadosGerais.MotivoExclusao = _motivoExclusao
                        ' When ExcluirContas reports failure, the loop keeps going over the other
                        ' accounts, and every failure is reported together afterwards.
                        If Financeiro.ExcluirContas = False Then
                            If contasNaoExcluidas = "" Then
                                contasNaoExcluidas = "Nº Conta: " & tab_produto.Rows(y).Item("numero_conta")
                            Else
                                contasNaoExcluidas += vbCrLf & "Nº Conta: " & tab_produto.Rows(y).Item("numero_conta")
                            End If
                        End If
                    End If
                Next
            End If
            ' Reusing contasNaoExcluidas is valid because the check above guarantees it was still
            ' empty when this pass began.
            If Not contasNaoExcluidas = "" Then
                Throw New Exception("Não foi possível excluir a(s) conta(s) desta nota fiscal,operação cancelada!" & vbCrLf & contasNaoExcluidas)
            End If
            '===============================================================================================================================
            '1.2-ESTORNAR O PRODUTO QUE JA ESTAVA NO ESTOQUE,SENAO VAI ENTRAR 2 ITENS PARA UMA UNICA NOTA
            tab_produto = New DataTable
            ' Only finalized items (finalizado=1) are reversed. Items saved but never finalized
            ' are taken as never having entered stock.
            tab_produto = RealizaConecaoMysqlDataTable("select * from gw_compras_produto where excluido=0 and " & _
                                                       "idloja='" & TextoSql(_idLojaCadastro) & "' and finalizado=1 and " & _
                                                       "identradanfe='" & TextoSql(_numeroControleNfe) & "'")
            If tab_produto.Rows.Count > 0 Then
                For i = 0 To tab_produto.Rows.Count - 1
                    ' A positive idloja_estoque means the item went to a specific store and
                    ' sector, so the exit is taken from there.
                    If CDbl(tab_produto.Rows(i).Item("idloja_estoque")) > 0 Then
                        EstoqueControle.Produto.IdLojaCadastro = tab_produto.Rows(i).Item("idloja_estoque")
                        EstoqueControle.DadosEstoque.setorEstoque = tab_produto.Rows(i).Item("setor_estoque")
                        EstoqueControle.Produto.IdLojaCadastro = tab_produto.Rows(i).Item("idloja_estoque")
                        EstoqueControle.Produto.SetorEstoque = tab_produto.Rows(i).Item("setor_estoque")
                    Else
                        ' With no stock store recorded, the exit falls back to the entry's own
                        ' store and the ESTOQUE CENTRAL sector.
                        EstoqueControle.Produto.IdLojaCadastro = _idLojaCadastro
                        EstoqueControle.DadosEstoque.setorEstoque = "ESTOQUE CENTRAL"
                        EstoqueControle.Produto.IdLojaCadastro = _idLojaCadastro
                        EstoqueControle.Produto.SetorEstoque = "ESTOQUE CENTRAL"
                    End If
                    ' ProdutoCadastro is created only when missing, so an instance already set by
                    ' the caller is reused and reloaded for each item.
                    If IsNothing(ProdutoCadastro) Then
                        ProdutoCadastro = New cls_produto_venda
                    End If
                    EstoqueControle.Produto.CodigoProduto = tab_produto.Rows(i).Item("codigo_produto")
                    ProdutoCadastro.IdLojaCadastro = EstoqueControle.Produto.IdLojaCadastro
                    ProdutoCadastro.CodigoProduto = tab_produto.Rows(i).Item("codigo_produto")
                    ' The item's product must load, otherwise the whole cancellation throws.
                    ' Accounts deleted earlier in this method stay deleted.
                    If Not ProdutoCadastro.CarregaVariaveisProdutoSelecionado(ProdutoCadastro.CodigoProduto, "") Then
                        Throw New Exception("Não foi possível selecionar o produto: " & ProdutoCadastro.CodigoProduto)
                    End If
                    ' Example: qCom=2 bought by the dozen with prod_fator=12 gives a sale quantity
                    ' of 24, so 24 units leave stock, not 2.
                    EstoqueControle.Produto.QtdTotalCompraInformada = tab_produto.Rows(i).Item("qCom")
                    'TEMOS QUE USAR O FATOR PARA ENVIAR A QTD CORRETA PARA O ESTOQUE,POIS EH O FATOR QUE DEFINE A QUANTIDADE DO NO ESTOQUE,POIS PODE SER 1DZ QUE EH IGUAL A 12 UN
                    EstoqueControle.Produto.QtdTotalVendaInformada = (CDbl(tab_produto.Rows(i).Item("qCom")) * CDbl(tab_produto.Rows(i).Item("prod_fator")))
                    ' The stock movement is tied to the entry's control number, marked as coming
                    ' from purchases and recorded as an exit dated today.
                    EstoqueControle.DadosEstoque.NumeroReferencia = tab_produto.Rows(i).Item("identradanfe")
                    EstoqueControle.DadosEstoque.SetorOperacao = SetorOperacao.COMPRAS
                    EstoqueControle.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                    EstoqueControle.Data.DataEstoque = Date.Now.Date

                    ' The motive has single quotes removed and is cut to its first 99 characters
                    ' with Mid before it goes into the description.
                    EstoqueControle.DadosEstoque.DescricaoOperacao = "Cancelamento de Nota Fiscal Nº: " & _
                                                                        tab_produto.Rows(i).Item("nfe_numero") & _
                                                                        " Nº Ctrl: " & tab_produto.Rows(i).Item("identradanfe") & vbCrLf & _
                                                                        "Fornecedor: " & tab_produto.Rows(i).Item("fantasia") & _
                                                                        " (" & tab_produto.Rows(i).Item("CNPJ") & ")" & vbCrLf & _
                                                                        "Data Operação: " & Date.Now & " Data Estoque: " & Date.Now.Date & vbCrLf & _
                                                                        "Operador: " & NomeUsuarioAbertura & vbCrLf & _
                                                                        "Motivo: " & _
                                                                        Mid(Replace(_motivoExclusao, "'", "", 1, -1, CompareMethod.Binary), 1, 99)
                    ' One exit movement is written per finalized product row.
                    EstoqueControle.GravaProdutoEstoqueNovo()
                Next
            End If
            '==================================================================================================================================
            '2-EXCLUIR AS CONTAS Q FORAM GERADAS A PARTIR DESTA NOTA QUE AINDA NAO ESTAO COMPENSADAS
            Financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            ' Deletes any remaining accounts whose reference is this entry in the purchases
            ' sector. The boolean result is not checked here.
            Financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.COMPRAS
            Financeiro.DadosGerais.NumeroReferencia = _numeroControleNfe
            Financeiro.ExcluirContas()
            ' The header row is matched on id, while the product and installment rows below are
            ' matched on identradanfe. Both use the same control number.
            Call RealizaConecaoMysqlDataTable("update gw_compras_entrada set excluido=1," & _
                                                "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                                "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                                "datahora_operacao='" & ObterDataHoraPadraoMysql() & "'," & _
                                                "finalizado=0 where id='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            ' Also resets finalizado, so these rows would not be picked up again by the
            ' finalized-item query above.
            Call RealizaConecaoMysqlDataTable("update gw_compras_produto set finalizado=0,excluido=1," & _
                                                 "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                                 "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                                 "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where identradanfe='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            ' Installments are flagged last, after their accounts were handled from the same rows
            ' read at the start.
            Call RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set finalizado=0,excluido=1," & _
                                                 "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                                 "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                                 "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where identradanfe='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Soft-deletes the entry header, its products and its installments without touching accounts
    ''' or stock, and without resetting finalizado.
    ''' </summary>
    Public Function ExcluirNfe() As Boolean
        Try
            'EXLUIR ENTRADA
            Call RealizaConecaoMysqlDataTable("update gw_compras_entrada set excluido=1," & _
                                              "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                              "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                              "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where id='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            'EXCLUIR PRODUTOS
            Call RealizaConecaoMysqlDataTable("update gw_compras_produto set excluido=1," & _
                                              "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                              "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                              "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where identradanfe='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            ' Rows already marked excluido are left alone, so a second call changes nothing.
            Call RealizaConecaoMysqlDataTable("update gw_compras_duplicatas set excluido=1," & _
                                              "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                              "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                              "datahora_operacao='" & ObterDataHoraPadraoMysql() & "' where identradanfe='" & TextoSql(_numeroControleNfe) & "' and idloja='" & TextoSql(_idLojaCadastro) & "' and excluido=0")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Turns a finalized, not yet delivered purchase order into entry items, one GravaItemNota call
    ''' per order line. Returns False when the order has no such lines or a product cannot be
    ''' described.
    ''' </summary>
    Public Function GravaProdutoPedidoCompra() As Boolean
        Try
            Dim tab_pedido_compra As New DataTable
            ' The order is found by numero_pedido in the current store. Lines already delivered or
            ' not finalized are ignored.
            tab_pedido_compra = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and " & _
                                                             "finalizado=1 and entregue=0 and numero_pedido='" & TextoSql(_numeroPedidoCompra) & "'")
            ' No matching lines means nothing is written and False is returned.
            If tab_pedido_compra.Rows.Count > 0 Then
                Fornecedor.IdLojaCadastro = _idLojaCadastro
                ' The supplier is loaded once from the first line's codigo_vencedor, and its CNPJ,
                ' names and expense plans are used for every line.
                Fornecedor.CodigoFornecedor = tab_pedido_compra.Rows(0).Item("codigo_vencedor")
                Fornecedor.CarregaInformacoesFornecedores()
                'Principal
                For p = 0 To tab_pedido_compra.Rows.Count - 1
                    ' ProdutoCadastro is used without a null check here, so it must already exist
                    ' before this method is called.
                    ProdutoCadastro.IdLojaCadastro = _idLojaCadastro
                    ProdutoCadastro.CarregaVariaveisProdutoSelecionado(tab_pedido_compra.Rows(p).Item("codigo_produto"), "")
                    ' An empty description after loading is the failure signal. Returning here
                    ' leaves lines saved earlier in the loop in place.
                    If ProdutoCadastro.DescricaoProduto = "" Then
                        Return False
                    End If
                    'INicio dos Valores Fixos
                    _descontoManual = "0"
                    ' The manual adjustments and these identification fields are reset to the same
                    ' fixed text on every line.
                    _acrescimoManual = "0"
                    IdentificacaoNFe.tpAmb = "1"
                    IdentificacaoNFe.tpEmis = "1"
                    IdentificacaoNFe.tpImp = "0"
                    IdentificacaoNFe.tpNF = "0"
                    'Dados do Fornecedor/Emitente da Nota
                    Emitente.CNPJ = Fornecedor.CnpjCpf
                    Emitente.CodigoFornecedor = tab_pedido_compra.Rows(p).Item("codigo_vencedor")
                    Emitente.xFant = Fornecedor.Nome
                    Emitente.xNome = Fornecedor.RazaoSocial
                    Emitente.Plano1 = Fornecedor.Plano1Despesas
                    Emitente.Plano2 = Fornecedor.Plano2Despesas
                    Emitente.Plano3 = Fornecedor.Plano3Despesas
                    Emitente.Plano4 = Fornecedor.Plano4Despesas
                    'PRODUTOS
                    ProdutoNfe.cProd = ""
                    ' Quantity, unit and unit price are copied the same into the commercial and
                    ' tax fields. Discount and other charges start at zero.
                    ProdutoNfe.qCom = tab_pedido_compra.Rows(p).Item("qtd")
                    ProdutoNfe.qTrib = tab_pedido_compra.Rows(p).Item("qtd")
                    ProdutoNfe.uCom = tab_pedido_compra.Rows(p).Item("und_compra")
                    ProdutoNfe.uTrib = tab_pedido_compra.Rows(p).Item("und_compra")
                    ProdutoNfe.vDesc = "0"
                    ProdutoNfe.vOutro = "0"
                    ' vProd takes the order's total column as it is and is not recomputed from qtd
                    ' times unitario.
                    ProdutoNfe.vProd = tab_pedido_compra.Rows(p).Item("total")
                    ProdutoNfe.vUnCom = tab_pedido_compra.Rows(p).Item("unitario")
                    ProdutoNfe.vUnTrib = tab_pedido_compra.Rows(p).Item("unitario")
                    ProdutoNfe.xProd = tab_pedido_compra.Rows(p).Item("descricao_produto")
                    ProdutoNfe.Grupo = tab_pedido_compra.Rows(p).Item("grupo")
                    ProdutoNfe.SubGrupo = tab_pedido_compra.Rows(p).Item("subgrupo")
                    'Coloca produto como despesa nos planos financeiros do cadastro de produto
                    ProdutoNfe.Plano1 = ProdutoCadastro.DespesaPlano1
                    ProdutoNfe.Plano2 = ProdutoCadastro.DespesaPlano2
                    ProdutoNfe.Plano3 = ProdutoCadastro.DespesaPlano3
                    ProdutoNfe.Plano4 = ProdutoCadastro.DespesaPlano4
                    '- baixa no estoque
                    ProdutoNfe.Estoque = ProdutoCadastro.ChkEstoque
                    'Novo campo para considerar o fator do produto com base na unidade de venda
                    '- campo criado para soluncionar o problema do produto comprado em dz(1,12) mas que vende em unidade(1,1),sendo assim
                    'ao adicionar no estoque era adicionado 1 somente mas o valor comprado correto eh 12 unitario pois a dz eh 12 unitario
                    'agora multiplique a qtd da compra pelo fator,que no caso da dz vai ser 12 achando 12 unidades corretamente
                    '- fator vai como 1 para todos os demais produtos pois vamos multiplicar tudo por um,assim ao gerar a nova qtd no estoque gera a certa
                    ProdutoNfe.FatorProduto = ProdutoCadastro.FatorProduto
                    'NOVO CAMPO
                    ProdutoNfe.CodigoProdutoInterno = tab_pedido_compra.Rows(p).Item("codigo_produto")
                    ProdutoNfe.UnidadeVenda = ProdutoCadastro.UnidadeVenda
                    'COBRANCA(FATURAMENTO)
                    Faturamento.dVenc = ""
                    ' Billing fields are blanked for each line, so no installment data from the
                    ' order is passed on.
                    Faturamento.nDup = ""
                    Faturamento.nFat = ""
                    Faturamento.vDesc = ""
                    Faturamento.vDup = ""
                    Faturamento.vLiq = ""
                    Faturamento.vOrig = ""
                    ' GravaItemNota is called with False for each line. A False result stops the
                    ' loop with an exception.
                    If GravaItemNota(False) Then
                        ' After the first saved line, a non-numeric control number is replaced by
                        ' ObterNumeroControleNfe, so later lines run with that number set.
                        If Not IsNumeric(_numeroControleNfe) Then
                            _numeroControleNfe = ObterNumeroControleNfe()
                        End If
                    Else
                        Throw New Exception("Erro ao gravar o item,operação cancelada!")
                    End If
                Next
                Return True
            Else
                ' Reached only when the order query returned no rows.
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
