Imports MisaLix.MdlFuncoesGerais

Partial Public Class cls_orcamento

    ''' <summary>
    ''' Builds the net transferred quantity per product for the current transfer order. It sums
    ''' finalized ENTRADA rows, then subtracts the matching finalized SAIDA sums from them. Example:
    ''' entrada qtd_venda_total 10, fator 5, saida 4 leaves qtd_venda_total 6 and qtd_compra 6 / 5 =
    ''' 1.2. If the saida is 10 or more, the total reaches 0 or less and the product row is removed.
    ''' The argument is appended directly after "group by codigo_produto", so a non-empty value adds
    ''' grouping columns, and with it matching also uses sub_estoque.
    ''' </summary>
    Public Function CarregaTransferenciaResumoOrcamento(agrupadoPeloEstoque As String) As DataTable


        Try
            ' Receives the raw ENTRADA aggregate, while dtOrcamento below is the typed result
            ' table. Its column order must match the positional Rows.Add call further down.
            Dim dtOrcamentoEntrada As New DataTable
            Dim dtOrcamento As New DataTable
            dtOrcamento.Columns.Add("codigo_produto", GetType(Double))
            dtOrcamento.Columns.Add("descricao_produto", GetType(String))
            dtOrcamento.Columns.Add("preco_venda", GetType(Double))
            dtOrcamento.Columns.Add("qtd_compra", GetType(Double))
            dtOrcamento.Columns.Add("und_compra", GetType(String))
            dtOrcamento.Columns.Add("qtd_venda", GetType(Double))
            dtOrcamento.Columns.Add("und_venda", GetType(String))
            dtOrcamento.Columns.Add("fator", GetType(Double))
            dtOrcamento.Columns.Add("qtd_compra_total", GetType(Double))
            dtOrcamento.Columns.Add("und_compra_total", GetType(String))
            dtOrcamento.Columns.Add("qtd_venda_total", GetType(Double))
            dtOrcamento.Columns.Add("und_venda_total", GetType(String))
            dtOrcamento.Columns.Add("grupo", GetType(String))
            dtOrcamento.Columns.Add("subgrupo", GetType(String))
            dtOrcamento.Columns.Add("sub_estoque", GetType(String))
            dtOrcamento.Columns.Add("valor_transferencia", GetType(Double))

            ' Transferencia.NumeroOrcamento and _idLojaCadastro must be set before this call,
            ' since they select the order and store.
            dtOrcamentoEntrada = RealizaConecaoMysqlDataTable("select fator,sum(qtd_venda_total) as qtd_venda_total,sum(qtd_compra_total) as qtd_compra_total,sum(qtd_venda) as qtd_venda, sum(qtd_compra) as qtd_compra,codigo_produto,descricao_produto,preco_venda,und_compra,und_venda,grupo,subgrupo,sub_estoque,sum(valor_transferencia) as valor_transferencia from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and finalizado=1 and operacao='ENTRADA' group by codigo_produto" & agrupadoPeloEstoque)

            If dtOrcamentoEntrada.Rows.Count > 0 Then
                For i = 0 To dtOrcamentoEntrada.Rows.Count - 1
                    ' A null qtd_venda_total sum marks a group with nothing to add, so it is
                    ' skipped and no row is created for it.
                    If Not IsDBNull(dtOrcamentoEntrada.Rows(i)("qtd_venda_total")) Then
                        dtOrcamento.Rows.Add(dtOrcamentoEntrada.Rows(i)("codigo_produto"), dtOrcamentoEntrada.Rows(i)("descricao_produto"), dtOrcamentoEntrada.Rows(i)("preco_venda"), dtOrcamentoEntrada.Rows(i)("qtd_compra_total"), dtOrcamentoEntrada.Rows(i)("und_compra"), dtOrcamentoEntrada.Rows(i)("qtd_venda"), dtOrcamentoEntrada.Rows(i)("und_venda"), dtOrcamentoEntrada.Rows(i)("fator"), dtOrcamentoEntrada.Rows(i)("qtd_compra_total"), dtOrcamentoEntrada.Rows(i)("und_compra"), dtOrcamentoEntrada.Rows(i)("qtd_venda_total"), dtOrcamentoEntrada.Rows(i)("und_venda"), dtOrcamentoEntrada.Rows(i)("grupo"), dtOrcamentoEntrada.Rows(i)("subgrupo"), dtOrcamentoEntrada.Rows(i)("sub_estoque"), dtOrcamentoEntrada.Rows(i)("valor_transferencia"))
                    End If
                Next
            End If
            Dim dtOrcamentoSaida As New DataTable
            ' Grouped the same way as the ENTRADA query so that each SAIDA group lines up with at
            ' most one result row.
            dtOrcamentoSaida = RealizaConecaoMysqlDataTable("select sum(qtd_venda_total) as qtd_venda_total,sum(qtd_compra_total) as qtd_compra_total,sum(qtd_venda) as qtd_venda, sum(qtd_compra) as qtd_compra,codigo_produto,descricao_produto,preco_venda,und_compra,und_venda,grupo,subgrupo,sub_estoque,sum(valor_transferencia) as valor_transferencia from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and finalizado=1 and operacao='SAIDA' group by codigo_produto" & agrupadoPeloEstoque)

            If dtOrcamentoSaida.Rows.Count > 0 Then
                For i = 0 To dtOrcamentoSaida.Rows.Count - 1
                    If Not IsDBNull(dtOrcamentoSaida.Rows(i)("qtd_venda_total")) Then
                        ' A SAIDA product with no ENTRADA row finds no match here and is silently
                        ' ignored.
                        For cont = 0 To dtOrcamento.Rows.Count - 1
                            If agrupadoPeloEstoque = "" Then
                                If CDbl(dtOrcamento.Rows(cont)("codigo_produto")) = CDbl(dtOrcamentoSaida.Rows(i)("codigo_produto")) Then
                                    ' qtd_venda is reset to the net sale quantity, and qtd_compra
                                    ' is recomputed from it through fator rather than subtracted.
                                    ' A fator of 0 gives an infinite Double instead of raising an
                                    ' error.
                                    dtOrcamento.Rows(cont)("qtd_venda_total") = CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) - CDbl(dtOrcamentoSaida.Rows(i)("qtd_venda_total"))
                                    dtOrcamento.Rows(cont)("qtd_compra_total") = CDbl(dtOrcamento.Rows(cont)("qtd_compra_total")) - CDbl(dtOrcamentoSaida.Rows(i)("qtd_compra_total"))
                                    dtOrcamento.Rows(cont)("qtd_venda") = dtOrcamento.Rows(cont)("qtd_venda_total")
                                    dtOrcamento.Rows(cont)("qtd_compra") = CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) / CDbl(dtOrcamento.Rows(cont)("fator"))
                                    dtOrcamento.Rows(cont)("valor_transferencia") = CDbl(dtOrcamento.Rows(cont)("valor_transferencia")) - CDbl(dtOrcamentoSaida.Rows(i)("valor_transferencia"))
                                    If CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) <= 0 Then
                                        ' These rows were added with Rows.Add and never accepted,
                                        ' so Delete removes them from the collection at once. The
                                        ' Exit For stops the index loop before it runs past the
                                        ' shortened row list.
                                        dtOrcamento.Rows(cont).Delete()
                                        Exit For
                                    End If
                                End If
                            Else
                                ' Here a match needs both the product code and the sub-stock text,
                                ' so each stock location is netted separately.
                                If CDbl(dtOrcamento.Rows(cont)("codigo_produto")) = CDbl(dtOrcamentoSaida.Rows(i)("codigo_produto")) And dtOrcamento.Rows(cont)("sub_estoque").ToString = dtOrcamentoSaida.Rows(i)("sub_estoque").ToString Then
                                    dtOrcamento.Rows(cont)("qtd_venda_total") = CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) - CDbl(dtOrcamentoSaida.Rows(i)("qtd_venda_total"))
                                    dtOrcamento.Rows(cont)("qtd_compra_total") = CDbl(dtOrcamento.Rows(cont)("qtd_compra_total")) - CDbl(dtOrcamentoSaida.Rows(i)("qtd_compra_total"))
                                    dtOrcamento.Rows(cont)("qtd_venda") = dtOrcamento.Rows(cont)("qtd_venda_total")
                                    dtOrcamento.Rows(cont)("qtd_compra") = CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) / CDbl(dtOrcamento.Rows(cont)("fator"))
                                    dtOrcamento.Rows(cont)("valor_transferencia") = CDbl(dtOrcamento.Rows(cont)("valor_transferencia")) - CDbl(dtOrcamentoSaida.Rows(i)("valor_transferencia"))
                                    If CDbl(dtOrcamento.Rows(cont)("qtd_venda_total")) <= 0 Then
                                        dtOrcamento.Rows(cont).Delete()
                                        Exit For
                                    End If
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            Return dtOrcamento
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message, which is
            ' the same pattern used by every method here.
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns every finalized transfer line for one launch of the order.
    ''' Transferencia.NumeroLancamento and NumeroOrcamento must already be set.
    ''' </summary>
    Public Function CarregaTransferenciaFinalizadoDetalheProduto() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "' and finalizado=1")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same selection as the finalized variant but without the finalizado filter, so lines that are
    ''' still open are included.
    ''' </summary>
    Public Function CarregaTransferenciaLancamento() As DataTable

        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_orcamento_transferencia where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_lancamento='" & Transferencia.NumeroLancamento & "' and numero_orcamento='" & Transferencia.NumeroOrcamento & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    Public Function CarregaLicencaVendida() As DataTable

        Dim dtLicencaVendida As DataTable

        Try

            Dim dtlicenca As New DataTable
            ' Reads the order's software-service items in id order, using _numeroOrcamento and
            ' _idLojaCadastro as the key.
            dtlicenca = RealizaConecaoMysqlDataTable("select * from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1 order by id asc")

            For i = 0 To dtlicenca.Rows.Count - 1

                For x = 1 To CInt(dtlicenca.Rows(i)("qtd"))

                    dtLicencaVendida.Rows.Add(dtlicenca.Rows(i)("id"), dtlicenca.Rows(i)("id"))

                Next

            Next


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Adds up how much each software-service item was sold above its current catalog price. The
    ''' unit sale price is total_produto / qtd, passed through FormataMoedaBrasil2CasasDecimais.
    ''' Example: total 300 and qtd 2 give 150, and with PrecoVenda 120 the result grows by 30. The
    ''' difference counts once per order row and is not multiplied by qtd. Items sold at or below
    ''' the catalog price contribute nothing.
    ''' </summary>
    Public Function ObterTotalValorAdicionalManutencao() As Decimal

        Try

            Dim dtLicenca As New DataTable

            Dim totalManutencao As Double = 0
            Dim totalVendaManutencao As Double = 0

            dtLicenca = RealizaConecaoMysqlDataTable("select total_produto,codigo_produto,qtd from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1")

            If dtLicenca.Rows.Count > 0 Then

                For i = 0 To dtLicenca.Rows.Count - 1

                    ' Produto is shared object state. Its store and code are overwritten for each
                    ' row before loading, so whatever product it held before this call is
                    ' replaced.
                    Produto.IdLojaCadastro = _idLojaCadastro
                    Produto.CodigoProduto = dtLicenca.Rows(i)("codigo_produto")

                    ' If the product cannot be loaded, that row is skipped rather than raising an
                    ' error.
                    If Produto.CarregaVariaveisProdutoSelecionado(dtLicenca.Rows(i)("codigo_produto"), "") Then


                        totalVendaManutencao = FormataMoedaBrasil2CasasDecimais(CDbl(dtLicenca.Rows(i)("total_produto")) / CDbl(dtLicenca.Rows(i)("qtd")))

                        If CDbl(Produto.PrecoVenda) < totalVendaManutencao Then
                            totalManutencao += totalVendaManutencao - CDbl(Produto.PrecoVenda)
                        End If

                    End If


                Next

                Return totalManutencao

            Else

                Return 0

            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the summed total_produto of the order's software-service items. Passing False adds a
    ''' gw_ecommerce=0 filter, which leaves e-commerce lines out of the sum.
    ''' </summary>
    Public Function ObterTotalManutencaoGwOrcamento(Optional ByVal comPercentagemEcommerce As Boolean = True) As Decimal

        Try

            Dim dtOrcamento As New DataTable
            Dim clausula As String = ""

            If Not comPercentagemEcommerce Then

                clausula = " and gw_ecommerce=0"

            End If

            dtOrcamento = RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total_produto) as total,sum(valor_ipi) as valor_ipi,sum(total_geral) as total_geral from gw_orcamento where excluido=0" & clausula & " and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1")

            ' An aggregate without GROUP BY yields one row even when nothing matches, with null
            ' sums. In practice the null check is what turns "no service items" into 0.
            If dtOrcamento.Rows.Count > 0 Then

                If Not IsDBNull(dtOrcamento.Rows(0)("total")) Then
                    Return dtOrcamento.Rows(0)("total")
                Else
                    Return 0
                End If


            Else

                Return 0

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the order's summed product values, for non-service items only, into the instance total
    ''' fields. It returns True whenever a row comes back.
    ''' </summary>
    Public Function ObterTotalOrcamento() As Boolean

        Try

            Dim dtOrcamento As New DataTable
            dtOrcamento = RealizaConecaoMysqlDataTable("select sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total_produto) as total,sum(valor_ipi) as valor_ipi,sum(total_geral) as total_geral from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=0")
            If dtOrcamento.Rows.Count > 0 Then


                ' Because the aggregate row exists even with no matches, null sums leave each
                ' field holding its previous value instead of zeroing it.
                If Not IsDBNull(dtOrcamento.Rows(0)("subtotal")) Then
                    _subtotal = dtOrcamento.Rows(0)("subtotal")
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("desconto")) Then
                    _desconto = dtOrcamento.Rows(0)("desconto")
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("acrescimo")) Then
                    _acrescimo = dtOrcamento.Rows(0)("acrescimo")
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("total")) Then
                    _totalProduto = dtOrcamento.Rows(0)("total")
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("valor_ipi")) Then
                    _valorIpi = dtOrcamento.Rows(0)("valor_ipi")
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("total_geral")) Then
                    _totalGeral = dtOrcamento.Rows(0)("total_geral")
                End If


                Return True
            Else

                _subtotal = 0
                _desconto = 0
                _acrescimo = 0
                _totalProduto = 0
                _totalGeral = 0

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Lists finalized orders whose previsao_entrega falls on _dataEntrega, since both bounds use
    ''' the same formatted date. The results are collapsed to one row per order number.
    ''' </summary>
    Public Function CarregaAgenda() As DataTable
        Try

            Return RealizaConecaoMysqlDataTable("select numero_orcamento,fantasia,razao,previsao_entrega,nome_vendedor from gw_orcamento where excluido=0 and idloja='" & CStr(_idLojaCadastro) & "' and finalizado=1 and previsao_entrega >='" & FormataDataMysql(_dataEntrega) & "' and previsao_entrega<='" & FormataDataMysql(_dataEntrega) & "' group by numero_orcamento order by previsao_entrega asc")


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' An existence check: limit 0,1 fetches at most one matching service row, and any row means
    ''' the order has a software license item.
    ''' </summary>
    Public Function VerificaPossuiLicencaGw() As Boolean

        Try

            Dim dtVencimento As New DataTable

            dtVencimento = RealizaConecaoMysqlDataTable("select servico_softwaregw from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1 limit 0,1")

            If dtVencimento.Rows.Count > 0 Then

                Return True

            Else

                Return False

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Loads the order header and totals into the instance and then loads its client. The flags
    ''' narrow which rows count. somenteFinalizadoLancamento is applied second, so when both are
    ''' True its filter replaces the other one.
    ''' </summary>
    Public Function CarregaVariaveisOrcamento(Optional ByVal finalizados As Boolean = False, Optional ByVal somenteFinalizadoLancamento As Boolean = False) As Boolean

        Try

            ' Runs first so the product-only totals are refreshed. The sums selected below are not
            ' copied into those fields here.
            ObterTotalOrcamento()

            Dim dtOrcamento As New DataTable
            Dim finalizadoOrcProduto As String = ""

            If finalizados Then
                finalizadoOrcProduto = " and orcamento_finalizado=0 and finalizado=1"
            End If
            If somenteFinalizadoLancamento Then
                finalizadoOrcProduto = " and finalizado=1"
            End If

            dtOrcamento = RealizaConecaoMysqlDataTable("select codigo_vendedor,nome_vendedor,numero_orcamento,data_orcamento,data_vencimento,codigo_cliente,sum(subtotal) as subtotal,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total_produto) as total_produto,sum(valor_ipi) as valor_ipi,sum(total_geral) as total_geral,dia_vencimento_gw,data_base,obs_financeiro,obs_compras,obs_implantacao,previsao_entrega,dias_vencimento from gw_orcamento where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "'" & finalizadoOrcProduto & "")
            If dtOrcamento.Rows.Count > 0 Then

                ' With no matching rows the aggregate returns null sums, and this is treated as a
                ' failure that cancels the load.
                If IsDBNull(dtOrcamento.Rows(0)("subtotal")) Then
                    Throw New Exception("Não foi possível selecionar os dados do cliente,operação cancelada!")
                End If

                If Not IsDBNull(dtOrcamento.Rows(0)("obs_financeiro")) Then
                    _obsFinanceira = dtOrcamento.Rows(0)("obs_financeiro")
                Else
                    _obsFinanceira = ""
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("obs_compras")) Then
                    _obsCompras = dtOrcamento.Rows(0)("obs_compras")
                Else
                    _obsCompras = ""
                End If
                If Not IsDBNull(dtOrcamento.Rows(0)("obs_implantacao")) Then
                    _obsOperacao = dtOrcamento.Rows(0)("obs_implantacao")
                Else
                    _obsOperacao = ""
                End If
                _diasVencimento = dtOrcamento.Rows(0)("dias_vencimento")
                _dataEntrega = dtOrcamento.Rows(0)("previsao_entrega")
                _dataCompetencia = dtOrcamento.Rows(0)("data_base")
                _dataPrevisao = dtOrcamento.Rows(0)("previsao_entrega")
                _codigoVendedor = dtOrcamento.Rows(0)("codigo_vendedor")
                _nomeVendedor = dtOrcamento.Rows(0)("nome_vendedor")
                ' _numeroOrcamento is refreshed from the row before VerificaPossuiLicencaGw runs,
                ' because that check queries by this field.
                _numeroOrcamento = dtOrcamento.Rows(0)("numero_orcamento")
                _dataOrcamento = dtOrcamento.Rows(0)("data_orcamento")
                _dataVencimento = dtOrcamento.Rows(0)("data_vencimento")
                _diaVencimentoManutencaoGw = dtOrcamento.Rows(0)("dia_vencimento_gw")
                _possuiLicencaGw = VerificaPossuiLicencaGw()
                ' Cliente is shared state. It is pointed at this store and the order's client, and
                ' if its load fails the whole method throws instead of returning False.
                Cliente.idLojaCadastro = _idLojaCadastro
                Cliente.Codigo = dtOrcamento.Rows(0)("codigo_cliente")
                If Not Cliente.CarregaInformacoesClientes(False) Then
                    Throw New Exception("Não foi possível selecionar os dados do cliente,operação cancelada!")
                End If
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Produces a new order number from the auto-increment id of gw_orcamento_numero. It inserts a
    ''' row tagged with this terminal's mdllicenca.NumeroCaixa, reads back the highest id for that
    ''' terminal, and deletes the terminal's older rows. The table therefore keeps at most one row
    ''' per terminal after each call. If no row can be read back, it throws instead of returning a
    ''' number.
    ''' </summary>
    Private Function GeraNumeroOrcamento() As Double

        Try

            Dim dtItens As New DataTable

            RealizaConecaoMysqlDataTable("insert into gw_orcamento_numero (numero_caixa) values ('" & mdllicenca.NumeroCaixa & "')")

            dtItens = RealizaConecaoMysqlDataTable("select id from gw_orcamento_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' order by id desc")

            If dtItens.Rows.Count > 0 Then

                ' Only rows with an id below the one just read are deleted, so the returned number
                ' stays in the table for the next call to build on.
                RealizaConecaoMysqlDataTable("delete from gw_orcamento_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' and id<'" & dtItens.Rows(0)("id") & "'")

                Return dtItens.Rows(0)("id")

            Else

                Throw New Exception("Não foi possível gerar o numero do orçamento,operação cancelada!")

            End If


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
