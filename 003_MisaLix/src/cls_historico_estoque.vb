' Keeps a per-product, per-sector stock ledger in the MySQL table gw_historico_estoque and answers
' balance and report queries from it. Callers fill the public holder objects Produto, Data,
' DadosEstoque and Inventario, then call a method. Methods read their inputs from these holders
' and write results back into them, so one call can change what the next call sees. Each ledger
' row carries the running balance after its movement, and ObterQtdProdutoNovo reads the latest row
' on or before a date to get the balance. GravaProdutoEstoqueNovo records a movement and, when
' later-dated rows exist, deletes and replays them so their balances chain from the new row.
Imports MySql.Data.MySqlClient

Public Class cls_historico_estoque

    ''' <summary>
    ''' Input and output holder for product code, store id, stock sector and quantities. Most
    ''' methods read their filters from it, and ObterQtdProdutoNovo overwrites its quantity and
    ''' value fields.
    ''' </summary>
    Public Produto As New cls_historico_estoque_produto

    ''' <summary>
    ''' Dates shared by the methods. DataEstoque is the reference date for balances and new
    ''' movements, and several methods reassign it.
    ''' </summary>
    Public Data As New cls_historico_estoque_data
    ''' <summary>
    ''' Movement context used when writing and deleting ledger rows: direction, operation sector,
    ''' reference number, sub-stock and description.
    ''' </summary>
    Public DadosEstoque As New cls_historico_estoque_baixa
    ''' <summary>
    ''' Receives the results of the inventory lookups ObterQtdInventarioProduto and
    ''' VerificaInventarioRealizadoPorPeriodo.
    ''' </summary>
    Public Inventario As New cls_historico_estoque_inventario

    Dim estoqueHistorico As GwDllEstoque.BaixaEstoque
    ''' <summary>
    ''' Product master record reused across methods. After CarregaVariaveisProdutoSelecionado its
    ''' fields hold the last product loaded, and GravaProdutoEstoqueNovoSub may set its FatorProduto
    ''' to 1.
    ''' </summary>
    Dim produtoCadastro As New cls_produto_venda
    ''' <summary>
    ''' Used to look up the store's trade name when a ledger row is written.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios

    ''' <summary>
    ''' Turns a value into MySQL-escaped text for single-quoted literals. Nothing and DBNull become
    ''' an empty string, so a missing filter value compares against '' rather than raising an error.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function


    ''' <summary>
    ''' Validates the four inputs a balance lookup needs, then loads the balance of
    ''' Produto.CodigoProduto in Produto.SetorEstoque as of Data.DataEstoque into Produto's quantity
    ''' and value fields. IsNumeric and IsDate accept strings, so text such as a formatted date
    ''' passes. The result is that of ObterQtdProdutoNovo, which is True whenever no exception
    ''' occurs. Every failure, including a validation one, surfaces as a plain Exception carrying
    ''' only the message.
    ''' </summary>
    Public Function ObterQuantidadeProduto(Optional calcularMovimentoPeriodo As Boolean = True) As Boolean
        Try

            ' The checks run in this order, so a caller missing several inputs sees only the first
            ' message.
            If IsNumeric(Produto.CodigoProduto) = False Then
                Throw New Exception("Código do produto não foi informado,operação cancelada!")
            End If


            If IsNumeric(Produto.IdLojaCadastro) = False Then
                Throw New Exception("Id da empresa não foi informado,operação cancelada!")
            End If

            If Produto.SetorEstoque = "" Then
                Throw New Exception("Setor do estoque não foi informado,operação cancelada!")
            End If

            If IsDate(Data.DataEstoque) = False Then
                Throw New Exception("Data inválida,operação cancelada!")
            End If


            Return ObterQtdProdutoNovo(Produto.CodigoProduto, Data.DataEstoque, Produto.SetorEstoque, Produto.IdLojaCadastro)


        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Writes one ledger row for the current movement straight from Produto and DadosEstoque,
    ''' converting the informed quantity into both units with the product's factor.
    ''' Produto.IdLojaCadastro and CodigoProduto must identify an existing product, or the method
    ''' throws before any write. The row carries the operation label, direction, reference number
    ''' and a product snapshot; the estoque_*_atual balance columns are not among the inserted
    ''' columns.
    ''' </summary>
    Function GravaHistoricoProdutoSemFichaTecnica() As Boolean
        Try
            'grava o histórico do estoque

            produtoCadastro.IdLojaCadastro = Produto.IdLojaCadastro
            produtoCadastro.CodigoProduto = Produto.CodigoProduto
            ' Loads description, group, prices, units and factor into produtoCadastro; the insert
            ' copies those values into the row.
            If produtoCadastro.CarregaVariaveisProdutoSelecionado(Produto.CodigoProduto, "") = False Then
                Throw New Exception("Produto não encontrado,operação cancelada!")
            End If


            ' qtdVenda is in sale units and qtdCompra in purchase units; they go to the
            ' qtdinformada_fator_venda and qtdinformada_fator_compra columns.
            Dim qtdVenda As Double = 0
            Dim qtdCompra As Double = 0
            Dim fatorCalculo As Double = 1


            ' FatorProduto is the number of sale units in one purchase unit. It is written as
            ' fator_compra, while fator_venda is written as 1. No fallback is applied here: a zero
            ' factor makes the Double division below yield Infinity, or NaN when the quantity is
            ' also zero.
            fatorCalculo = produtoCadastro.FatorProduto

            ' Example with a factor of 12: two purchase units give qtdCompra 2 and qtdVenda 24.
            ' Entering 6 sale units instead gives qtdVenda 6 and qtdCompra 0.5.
            If Produto.UnidadeSelecionada = UnidadeProduto.COMPRA Then
                qtdVenda = Produto.QtdUndCompra * fatorCalculo
                qtdCompra = Produto.QtdUndCompra
            Else
                qtdVenda = Produto.QtdUndVenda
                qtdCompra = Produto.QtdUndVenda / fatorCalculo
            End If

            'grava no mysql na tabela gw_historico_estoque
            RealizaConecaoMysqlDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao," & _
                                         "numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra," & _
                                         "fator_venda,fator_compra,qtdinformada_fator_venda,qtdinformada_fator_compra,setor_estoque,operador) " & _
                                         "values ('" & TextoSql(Produto.IdLojaCadastro) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "','" & TextoSql(ObterDescricaoSetorOperacao()) & "','" & TextoSql(DadosEstoque.NumeroReferencia) & "','" & TextoSql(Produto.CodigoProduto) & "','" & TextoSql(produtoCadastro.DescricaoProduto) & "','" & TextoSql(produtoCadastro.Grupo) & "','" & TextoSql(produtoCadastro.SubGrupo) & "','" & FormataMoedaMysql(produtoCadastro.PrecoCompra) & "','" & FormataMoedaMysql(produtoCadastro.PrecoVenda) & "','" & TextoSql(produtoCadastro.UnidadeVenda) & "','" & TextoSql(produtoCadastro.UnidadeCompra) & "','" & FormataMoedaMysql3CasasDecimais("1") & "','" & FormataMoedaMysql3CasasDecimais(produtoCadastro.FatorProduto) & "','" & FormataMoedaMysql3CasasDecimais(qtdVenda) & "','" & FormataMoedaMysql3CasasDecimais(qtdCompra) & "','" & TextoSql(Produto.SetorEstoque) & "','" & TextoSql(ObterDescricaoOperadorEstoque()) & "')")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes this product's rows for one operation, matched by store, operation label and
    ''' reference number. The label comes from ObterDescricaoSetorOperacao, so
    ''' DadosEstoque.SetorOperacao must map to the same text that was stored when the rows were
    ''' written, or nothing matches. Later rows keep the running balances they were written with.
    ''' </summary>
    Function ExcluirRegistroHistoricoPeloProduto() As Boolean
        Try
            RealizaConecaoMysqlDataTable("delete from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao='" & TextoSql(ObterDescricaoSetorOperacao()) & "' and numero_operacao='" & TextoSql(DadosEstoque.NumeroReferencia) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same match as ExcluirRegistroHistoricoPeloProduto without the product filter, so it removes
    ''' every product's rows of that operation in the store.
    ''' </summary>
    Function ExcluirRegistroHistorico() As Boolean
        Try
            RealizaConecaoMysqlDataTable("delete from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao='" & TextoSql(ObterDescricaoSetorOperacao()) & "' and numero_operacao='" & TextoSql(DadosEstoque.NumeroReferencia) & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps DadosEstoque.OperadorEstoque to the text stored in the operador column. Any other value
    ''' falls through the Select and the function returns Nothing, which TextoSql writes as an empty
    ''' string.
    ''' </summary>
    Function ObterDescricaoOperadorEstoque() As String
        Try
            Select Case DadosEstoque.OperadorEstoque
                Case OperadorEstoque.ENTRADA
                    Return "ENTRADA"
                Case OperadorEstoque.SAIDA
                    Return "SAIDA"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' setor_operacao stores and filters on these labels. Both production values share one label,
    ''' and OUTROS returns the free text in SetorPerdaConsumo. An unmatched value returns
    ''' Nothing.
    ''' </summary>
    Function ObterDescricaoSetorOperacao() As String
        ' The delete filters above compare each returned text exactly as it is, so editing a label
        ' leaves rows written under the old one unmatched.
        Try
            Select Case DadosEstoque.SetorOperacao
                Case SetorOperacao.COMPRAS
                    Return "COMPRAS"
                Case SetorOperacao.FECHAMENTO_DE_CAIXA
                    Return "FECHAMENTO DE CAIXA"
                ' IVENTARIO is the label returned here. GravaProdutoEstoqueNovoSub rewrites it to
                ' INVENTARIO before storing, while GravaHistoricoProdutoSemFichaTecnica stores it
                ' unchanged; this is why some queries exclude both spellings.
                Case SetorOperacao.INVENTARIO
                    Return "IVENTARIO"
                Case SetorOperacao.OUTROS
                    ' Free text chosen by the caller, so it is stored and matched exactly as
                    ' given.
                    Return DadosEstoque.SetorPerdaConsumo
                Case SetorOperacao.PRODUCAO_PRODUTO
                    Return "PROCUÇÃO PRODUTO"
                Case SetorOperacao.PRODUTO_PRODUCAO
                    Return "PROCUÇÃO PRODUTO"
                Case SetorOperacao.PRODUTO_TRANSFERENCIA
                    Return "TRANSFERENCIA"
                Case SetorOperacao.PRODUTO_VENDA_COMPRA
                    Return "PRODUTO VENDA COMPRA"
                Case SetorOperacao.REQUISICAO_ENTRADA
                    Return "REQUISICAO ENTRADA"
                Case SetorOperacao.REQUISICAO_PERDA
                    Return "REQUISICAO PERDA"
                Case SetorOperacao.REQUISICAO_SAIDA
                    Return "REQUISICAO SAIDA"
                Case SetorOperacao.ORCAMENTO_TRANSFERENCIA
                    Return "ORCAMENTO TRANSFERENCIA"
                Case SetorOperacao.PERDA_MERCADORIA
                    Return "PERDA MERCADORIA"
                Case SetorOperacao.CONSUMO_MERCADORIA
                    Return "CONSUMO MERCADORIA"
                Case SetorOperacao.ORCAMENTO
                    Return "ORCAMENTO"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns this product's ledger rows in Produto.SetorEstoque between two dates, inclusive on
    ''' both ends. The grouped form gives one row per day and direction, with summed quantities in
    ''' both units. The ungrouped form returns every row in the order the rows were written.
    ''' </summary>
    Function CarregarEntradaSaidaPeriodoFichaKardex(ByVal dataInicial As String, ByVal dataFinal As String, Optional agruparPeriodo As Boolean = True) As DataTable
        Try
            Dim tabela As New DataTable

            If agruparPeriodo = True Then
                ' Only qtdvenda and qtdcompra are group totals; the bare qtdinformada_fator_compra
                ' column is not aggregated. Example: two ENTRADA rows of 5 and 3 on the same day
                ' give qtdvenda 8.
                tabela = RealizaConecaoMysqlDataTable("select sum(qtdinformada_fator_venda) as qtdvenda,sum(qtdinformada_fator_compra) as qtdcompra,qtdinformada_fator_compra,operador,data from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' group by operador,data order by data asc")
            Else
                ' Ordering by id within a day keeps insertion order, which is the order in which
                ' balances were chained.
                tabela = RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' order by data asc, id asc")
            End If

            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same grouped query as CarregarEntradaSaidaPeriodoFichaKardex. Only the ungrouped form
    ''' differs: it keeps just the rows whose operador equals the current DadosEstoque direction.
    ''' </summary>
    Function CarregarEntradaSaidaPeriodoAgrupadoPorDataOperador(ByVal dataInicial As String, ByVal dataFinal As String, Optional agruparPeriodo As Boolean = True) As DataTable
        Try
            Dim tabela As New DataTable

            If agruparPeriodo = True Then
                tabela = RealizaConecaoMysqlDataTable("select sum(qtdinformada_fator_venda) as qtdvenda,sum(qtdinformada_fator_compra) as qtdcompra,qtdinformada_fator_compra,operador,data from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' group by operador,data order by data asc")
            Else
                ' If OperadorEstoque maps to neither label, this filter becomes operador='' and
                ' matches only rows with an empty direction.
                tabela = RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' and operador='" & TextoSql(ObterDescricaoOperadorEstoque()) & "' order by data asc, id asc")
            End If

            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Counts finalized, non-deleted inventory counts of the product in the store within the date
    ''' range, across all stock sectors, and stores the count in Inventario.QtdInventarioRealizado.
    ''' </summary>
    Function ObterQtdInventarioProduto(ByVal dataInicialInventario As String, ByVal dataFinalInventario As String) As Boolean
        Try

            Dim tabela As New DataTable

            tabela = RealizaConecaoMysqlDataTable("select count(numero_inventario) as total from gw_estoque_inventario where excluido=0 and idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and data_contagem>='" & TextoSql(FormataDataMysql(dataInicialInventario)) & "' and data_contagem<='" & TextoSql(FormataDataMysql(dataFinalInventario)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and finalizado=1")

            ' An aggregate with no GROUP BY returns one row even when nothing matches (with total
            ' 0), so this branch is the usual path and the method returns True.
            If tabela.Rows.Count > 0 Then
                If IsDBNull(tabela.Rows(0).Item("total")) = False Then
                    Inventario.QtdInventarioRealizado = tabela.Rows(0).Item("total")
                Else
                    Inventario.QtdInventarioRealizado = 0
                End If

                Return True
            Else
                Inventario.QtdInventarioRealizado = 0
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the most recent finalized, non-deleted inventory count of the product in
    ''' Produto.SetorEstoque within the dates, choosing the highest numero_inventario rather than
    ''' the latest date. On a match it fills Data.DataInventario and the Inventario fields and
    ''' returns True. With no match it returns False and leaves those fields unchanged.
    ''' </summary>
    Function VerificaInventarioRealizadoPorPeriodo(ByVal dataInicialInventario As String, ByVal dataFinalInventario As String) As Boolean
        Try

            Dim tabelaInventario As New DataTable

            tabelaInventario = RealizaConecaoMysqlDataTable("select numero_inventario,contada_venda,contada_compra,fator_compra,data_contagem,qtdanterior_venda,qtdanterior_compra,data_contagem,nome_operador_contagem,obs_produto,qtd_total_venda from gw_estoque_inventario where excluido=0 and idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and descricao_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data_contagem>='" & TextoSql(FormataDataMysql(dataInicialInventario)) & "' and data_contagem<='" & TextoSql(FormataDataMysql(dataFinalInventario)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' and finalizado=1 order by numero_inventario desc limit 0,1")

            If tabelaInventario.Rows.Count > 0 Then
                Data.DataInventario = tabelaInventario.Rows(0).Item("data_contagem")
                Inventario.NomeOperadorIventario = tabelaInventario.Rows(0).Item("nome_operador_contagem")
                Inventario.QtdAnteriorVenda = tabelaInventario.Rows(0).Item("qtdanterior_venda")
                Inventario.QtdAnteriorCompra = tabelaInventario.Rows(0).Item("qtdanterior_compra")
                ' When a total in sale units was recorded, the purchase-unit figure is derived
                ' from it: 30 sale units with fator_compra 6 give QtdAcertoCompras 5. A zero
                ' fator_compra with a positive total makes this Decimal division throw. Otherwise
                ' the values counted separately for each unit are used as they are.
                If CDec(tabelaInventario.Rows(0).Item("qtd_total_venda")) > 0 Then
                    Inventario.QtdAcertoCompras = CDec(tabelaInventario.Rows(0).Item("qtd_total_venda")) / CDec(tabelaInventario.Rows(0).Item("fator_compra"))
                    Inventario.QtdAcertoVenda = tabelaInventario.Rows(0).Item("qtd_total_venda")
                Else
                    Inventario.QtdAcertoCompras = tabelaInventario.Rows(0).Item("contada_compra")
                    Inventario.QtdAcertoVenda = tabelaInventario.Rows(0).Item("contada_venda")
                End If

                Inventario.ObsProduto = tabelaInventario.Rows(0).Item("obs_produto")
                tabelaInventario = Nothing
                Return True
            End If

            Return False

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Summarises the store's movements in Produto.SetorEstoque between two dates. Rows labelled
    ''' INVENTARIO or ATUALIZACAO AUTOMATICA are left out, so counts and automatic adjustments do
    ''' not appear as movements. Grouped by code, the result has one row per product. Otherwise it
    ''' has one row per product, operation label and direction, with quantity, stock-value and
    ''' operation-value sums plus descriptive columns.
    ''' </summary>
    Function CarregaInformacoesPeriodoRastreamentoNovo(dataInicial As String, dataFinal As String, agrupadoPeloCodigo As Boolean) As DataTable
        Try
            Dim tabela As New DataTable
            If agrupadoPeloCodigo = True Then
                ' The sums add ENTRADA and SAIDA quantities together without a sign, and operador
                ' is not part of the grouping, so this form shows the volume moved rather than the
                ' net change.
                tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdvenda,sum(qtdinformada_fator_compra) as qtdcompra,qtdinformada_fator_compra,codigo_produto,setor_operacao,operador from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' " & _
                                             "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' group by codigo_produto order by operador desc")
            Else
                ' Grouping by operador keeps entries and exits apart so a caller can net them:
                ' ENTRADA 10 and SAIDA 4 for one product and label arrive as two rows.
                tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdinformada_fator_venda,sum(qtdinformada_fator_compra) as qtdinformada_fator_compra,sum(valor_estoque) as valor_estoque,codigo_produto,setor_operacao,operador,sum(valor_estoque) as valor_estoque,und_venda,und_compra,descricao,grupo,subgrupo,nome_operador,sum(valor_operacao) as valor_operacao,setor_estoque from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' " & _
                                             "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' group by codigo_produto,setor_operacao,operador order by operador desc")
            End If
            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the products that have ledger rows in Produto.SetorEstoque, with their sale-unit
    ''' balance as of Data.DataEstoque. With somenteCodigoProduto only the distinct codes are
    ''' returned, without balances. Each lookup goes through ObterQtdProdutoNovo, so after the call
    ''' Produto's quantity and value fields hold the last product's balance. When utilitariosBarra
    ''' is given, it is advanced once per product.
    ''' </summary>
    Function CarregaProdutosSetorEstoque(ByVal estoquePositivo As Boolean, Optional ByVal utilitariosBarra As cls_utilitarios = Nothing,
                                         Optional somenteCodigoProduto As Boolean = False) As DataTable
        Try
            Dim tabela As New DataTable
            Dim tabelaRowAdd As New DataTable

            ' The result table is built here rather than taken from the query, so it holds only
            ' the code and the sale-unit quantity, both typed Double.
            tabelaRowAdd.Columns.Add("Código", GetType(Double))
            tabelaRowAdd.Columns.Add("Qtd", GetType(Double))

            If somenteCodigoProduto = True Then
                Return RealizaConecaoMysqlDataTable("select codigo_produto from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' group by codigo_produto")
            End If


            tabela = RealizaConecaoMysqlDataTable("select codigo_produto from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' group by codigo_produto")

            If tabela.Rows.Count > 0 Then
                For i = 0 To tabela.Rows.Count - 1
                    If IsNothing(utilitariosBarra) = False Then
                        utilitariosBarra.BarraProgressoEditaValor(tabela.Rows.Count, i + 1, "Consultando produto com estoque aguarde...")
                    End If

                    ' ObterQtdProdutoNovo returns True unless it throws, so every product reaches
                    ' this test. A product with no row by the date reads as 0.
                    If ObterQtdProdutoNovo(tabela.Rows(i).Item("codigo_produto"), Data.DataEstoque, Produto.SetorEstoque, Produto.IdLojaCadastro) = True Then
                        ' estoquePositivo drops zero and negative balances; without it every
                        ' product is listed, including those at 0.
                        If estoquePositivo = True Then
                            If Produto.QtdUndVenda > 0 Then
                                tabelaRowAdd.Rows.Add(tabela.Rows(i).Item("codigo_produto"), Produto.QtdUndVenda)
                            End If
                        Else
                            tabelaRowAdd.Rows.Add(tabela.Rows(i).Item("codigo_produto"), Produto.QtdUndVenda)
                        End If
                    End If
                Next
            End If

            Return tabelaRowAdd

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works like CarregaInformacoesPeriodoRastreamentoNovo, but outside the grouped-by-code form
    ''' it is limited to Produto.CodigoProduto and excludes both the INVENTARIO and IVENTARIO
    ''' labels. agrupadoRelatorio merges all operation labels per direction and also returns
    ''' operador under the name setor_operacao, so a report reading that column sees ENTRADA or
    ''' SAIDA instead of the operation.
    ''' </summary>
    Function CarregaInformacoesPeriodoRastreamento(dataInicial As String, dataFinal As String, agrupadoPeloCodigo As Boolean, _
                                                   Optional agrupadoRelatorio As Boolean = False) As DataTable
        Try
            Dim tabela As New DataTable
            If agrupadoPeloCodigo = True Then
                tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdvenda,sum(qtdinformada_fator_compra) as qtdcompra,qtdinformada_fator_compra,codigo_produto,setor_operacao,operador from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' " & _
                                             "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' group by codigo_produto order by operador desc")

            Else
                If agrupadoRelatorio = False Then
                    tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdinformada_fator_venda,sum(qtdinformada_fator_compra) as qtdinformada_fator_compra,codigo_produto,setor_operacao,operador,sum(valor_estoque) as valor_estoque,und_venda,und_compra,descricao,grupo,subgrupo from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' and setor_operacao<>'IVENTARIO'" & _
                                                     "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' group by codigo_produto,setor_operacao,operador order by operador desc")
                Else
                    tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdinformada_fator_venda,sum(qtdinformada_fator_compra) as qtdinformada_fator_compra,codigo_produto,operador as setor_operacao,operador,sum(valor_estoque) as valor_estoque,und_venda,und_compra,descricao,grupo,subgrupo from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' and setor_operacao<>'IVENTARIO'" & _
                                                     "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>='" & TextoSql(FormataDataMysql(dataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(dataFinal)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' group by codigo_produto,operador order by operador desc")
                End If
            End If

            Return tabela
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Function ObterSaldoProduto() As Double
        Try

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    'verifica todos os produto no histórico  e obtem a quantidade final no último período informado
    Function ObterValorEstoquePeriodo() As Double
        ' Values the whole store's stock as of Data.DataEstoque. For each product and sector pair
        ' with rows other than INVENTARIO and ATUALIZACAO AUTOMATICA up to that date, the
        ' purchase-unit balance is multiplied by the product's current PrecoCompra and added to
        ' the total. Example: 2.5 purchase units at 12.00 add 30.00. The query's sums are not
        ' used; the query only supplies the pairs.
        Try
            'verifica o histórico para cada produto
            Dim tabela As New DataTable
            Dim saldoCompra As Double = 0
            Dim saldo As Double = 0

            produtoCadastro.IdLojaCadastro = Produto.IdLojaCadastro
            tabela = RealizaConecaoMysqlDataTable("select id,sum(qtdinformada_fator_venda) as qtdvenda,sum(qtdinformada_fator_compra) as qtdcompra,qtdinformada_fator_compra,codigo_produto,setor_operacao,operador,setor_estoque from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' " & _
                                             "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and data<='" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "' group by codigo_produto,setor_estoque ")

            For i = 0 To tabela.Rows.Count - 1
                'obtem o preço de compra do produto
                If produtoCadastro.CarregaVariaveisProdutoSelecionado(tabela.Rows(i).Item("codigo_produto"), "") = True Then
                    ' Produto.SetorEstoque and CodigoProduto are overwritten for each pair, so the
                    ' caller's values are lost after the call.
                    Produto.SetorEstoque = tabela.Rows(i).Item("setor_estoque")
                    Try
                        Produto.CodigoProduto = tabela.Rows(i).Item("codigo_produto")
                        ' Errors for a single product, including a failed validation in
                        ' ObterQuantidadeProduto, are swallowed by the inner Catch; that product
                        ' adds nothing and the loop continues.
                        ObterQuantidadeProduto(False)
                        saldoCompra = Produto.QtdUndCompra
                        saldo = saldo + (saldoCompra * produtoCadastro.PrecoCompra)
                    Catch ex As Exception
                    End Try

                End If
            Next

            Return saldo

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one ledger row for the current movement with the running balance after it. It loads
    ''' the product, reads the balance as of Data.DataEstoque, applies the movement, then inserts a
    ''' row holding only key columns and fills the rest with an update on the id found.
    ''' setorOperacaoEstoque is the operation label to store. Produto.QtdTotalVendaInformada and
    ''' QtdTotalCompraInformada carry the movement amounts. Produto.QtdUndVenda and QtdUndCompra are
    ''' replaced by the previous balance and stored as the estoque_*_anterior values.
    ''' </summary>
    Private Sub GravaProdutoEstoqueNovoSub(ByVal setorOperacaoEstoque As String)
        Try
            Dim tabela As New DataTable

            Dim saldoRecebidoVenda As Double = Produto.QtdUndVenda
            Dim saldoRecebidoCompra As Double = Produto.QtdUndCompra
            Dim qtdTotalVendaInformada As Double = Produto.QtdTotalVendaInformada
            Dim qtdTotalCompraInformada As Double = Produto.QtdTotalCompraInformada
            Dim valorOperacao As Double = 0
            Dim valorEstoque As Double = 0

            Dim saldoVenda As Double = 0
            Dim saldoCompra As Double = 0

            Dim estoqueMinimo As Double = 0
            Dim estoqueMaximo As Double = 0

            Dim diferencaMinimo As Double = 0

            produtoCadastro.IdLojaCadastro = Produto.IdLojaCadastro
            produtoCadastro.CodigoProduto = Produto.CodigoProduto
            If produtoCadastro.CarregaVariaveisProdutoSelecionado(Produto.CodigoProduto, "") = False Then
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If

            Dim precoCompra As Double = produtoCadastro.PrecoCompra
            Dim precoVenda As Double
            ' A factor of zero or less is replaced by 1 on the shared produtoCadastro before any
            ' division by it.
            If produtoCadastro.FatorProduto <= 0 Then produtoCadastro.FatorProduto = "1"

            ' precoVenda is the cost of one sale unit, rounded to two decimals: a purchase price
            ' of 12.00 with factor 6 gives 2.00. With no purchase price it stays 0, so
            ' valorOperacao and valorEstoque are 0 too.
            If produtoCadastro.PrecoCompra > 0 Then
                precoVenda = FormataMoedaBrasil2CasasDecimais(produtoCadastro.PrecoCompra / produtoCadastro.FatorProduto)
            End If

            ' Example: 2.00 per sale unit times 5 informed sale units gives an operation value of
            ' 10.00.
            valorOperacao = precoVenda * qtdTotalVendaInformada

            ' This must run before the balance step. It loads the previous balance into
            ' Produto.QtdUndVenda and QtdUndCompra, which the steps below add to and store as the
            ' prior balance.
            ObterQtdProdutoNovo(Produto.CodigoProduto, Data.DataEstoque, Produto.SetorEstoque, Produto.IdLojaCadastro)

            ' Both spellings are stored as INVENTARIO, so replayed rows written under either one
            ' are treated as counts.
            If setorOperacaoEstoque = "IVENTARIO" Then
                setorOperacaoEstoque = "INVENTARIO"
            End If

            ' A movement adjusts the sale-unit balance, and the purchase-unit balance is derived
            ' from it. Example: previous balance 10, ENTRADA of 5, factor 6 gives 15 and 2.5. A
            ' SAIDA of 12 instead gives -2 and about -0.3333, so balances can go negative.
            If setorOperacaoEstoque <> "INVENTARIO" Then

                If DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA Then
                    saldoVenda = Produto.QtdUndVenda + qtdTotalVendaInformada
                    saldoCompra = FormataMoedaBrasil4CasasDecimais(saldoVenda / produtoCadastro.FatorProduto)
                Else
                    saldoVenda = Produto.QtdUndVenda - qtdTotalVendaInformada
                    saldoCompra = FormataMoedaBrasil4CasasDecimais(saldoVenda / produtoCadastro.FatorProduto)
                End If

            Else
                'grava saldo recem recebido do inventário gw_estoque_inventario
                saldoVenda = Produto.QtdTotalVendaInformada
                ' An inventory count sets the balance to the counted amounts instead of adding to
                ' the previous one, which restarts the chain at this row.
                saldoCompra = Produto.QtdTotalCompraInformada
            End If

            If Produto.NomeFantasiaEmpresaOperacao = "" Then Produto.NomeFantasiaEmpresaOperacao = utilitarios.ObterNomeEmpresaPeloCodigoInformado(Produto.IdLojaCadastro)

            Produto.NomeFantasiaEmpresaOperacao = utilitarios.ObterNomeEmpresaPeloCodigoInformado(Produto.IdLojaCadastro)

            ' Stock value at the cost per sale unit: 15 units at 2.00 gives 30.00.
            valorEstoque = FormataMoedaBrasil2CasasDecimais(saldoVenda * precoVenda)

            'obtem o estoque minimo e maximo
            estoqueMinimo = IIf(IsNumeric(produtoCadastro.EstoqueMinimo), produtoCadastro.EstoqueMinimo, 0)
            ' Distance from the minimum stock in sale units; it is negative when the balance is
            ' below the minimum. estoqueMaximo is written as 0.
            diferencaMinimo = saldoVenda - estoqueMinimo

            ' The row is created with only the keys that the next query matches on.
            RealizaConecaoMysqlDataTable("insert into gw_historico_estoque (idloja,numero_operacao,data,setor_operacao) values (" &
                                         "'" & TextoSql(Produto.IdLojaCadastro) & "','" & TextoSql(DadosEstoque.NumeroReferencia) & "','" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "','" & TextoSql(setorOperacaoEstoque) & "')")

            ' The newest id among rows with the same store, reference, date and label is taken as
            ' the row just inserted, and all other columns are written to it.
            tabela = RealizaConecaoMysqlDataTable("select id from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and numero_operacao='" & TextoSql(DadosEstoque.NumeroReferencia) & "' and data='" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "' and setor_operacao='" & TextoSql(setorOperacaoEstoque) & "' order by id desc limit 0,1")

            'grava as informações sobre o produto
            If tabela.Rows.Count > 0 Then

                ' The preco_* and valor_unitario_* columns receive the same two prices.
                ' produto_estoque stores ChkEstoque when it is numeric, otherwise 0.
                RealizaConecaoMysqlDataTable("update gw_historico_estoque set numero_caixa='" & TextoSql(NumeroCaixa) & "'," &
                                             "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_produto='" & TextoSql(Produto.CodigoProduto) & "'," &
                                             "descricao='" & TextoSql(produtoCadastro.DescricaoProduto) & "',grupo='" & TextoSql(produtoCadastro.Grupo) & "',subgrupo='" & TextoSql(produtoCadastro.SubGrupo) & "'," &
                                             "preco_compra='" & FormataMoedaMysql(precoCompra) & "',preco_venda='" & FormataMoedaMysql(precoVenda) & "',und_venda='" & TextoSql(produtoCadastro.UnidadeVenda) & "',und_compra='" & TextoSql(produtoCadastro.UnidadeCompra) & "'," &
                                             "fator_venda='" & FormataMoedaMysql(1) & "',fator_compra='" & FormataMoedaMysql(produtoCadastro.FatorProduto) & "',estoque_fator_venda_anterior='" & FormataMoedaMysql4CasasDecimais(Produto.QtdUndVenda) & "'," &
                                             "estoque_fator_compra_anterior='" & FormataMoedaMysql4CasasDecimais(Produto.QtdUndCompra) & "',qtdinformada_fator_venda='" & FormataMoedaMysql4CasasDecimais(qtdTotalVendaInformada) & "'," &
                                             "qtdinformada_fator_compra='" & FormataMoedaMysql4CasasDecimais(qtdTotalCompraInformada) & "',estoque_fator_venda_atual='" & FormataMoedaMysql4CasasDecimais(saldoVenda) & "'," &
                                             "estoque_fator_compra_atual='" & FormataMoedaMysql4CasasDecimais(saldoCompra) & "',setor_estoque='" & TextoSql(Produto.SetorEstoque) & "',operador='" & TextoSql(ObterDescricaoOperadorEstoque()) & "'," &
                                             "plano1_despesa='" & TextoSql(produtoCadastro.DespesaPlano1) & "',plano2_despesa='" & TextoSql(produtoCadastro.DespesaPlano2) & "',plano3_despesa='" & TextoSql(produtoCadastro.DespesaPlano3) & "',plano4_despesa='" & TextoSql(produtoCadastro.DespesaPlano4) & "'," &
                                             "plano1_receita='" & TextoSql(produtoCadastro.ReceitaPlano1) & "',plano2_receita='" & TextoSql(produtoCadastro.ReceitaPlano2) & "',plano3_receita='" & TextoSql(produtoCadastro.ReceitaPlano3) & "',plano4_receita='" & TextoSql(produtoCadastro.ReceitaPlano4) & "'," &
                                             "valor_unitario_compra='" & FormataMoedaMysql(precoCompra) & "',valor_unitario_venda='" & FormataMoedaMysql(precoVenda) & "',valor_estoque='" & FormataMoedaMysql(valorEstoque) & "'," &
                                             "fantasia_empresa='" & TextoSql(Produto.NomeFantasiaEmpresaOperacao) & "',sub_setor_estoque='" & TextoSql(DadosEstoque.SubEstoque) & "',descricao_operacao='" & TextoSql(DadosEstoque.DescricaoOperacao) & "',valor_operacao='" & FormataMoedaMysql(valorOperacao) & "'," &
                                             "estoque_minimo_venda='" & FormataMoedaMysql(estoqueMinimo) & "',estoque_maximo_venda='" & FormataMoedaMysql(estoqueMaximo) & "',estoque_diferenca_venda='" & FormataMoedaMysql(diferencaMinimo) & "',produto_estoque='" & TextoSql(IIf(IsNumeric(produtoCadastro.ChkEstoque), produtoCadastro.ChkEstoque, 0)) & "' " &
                                             "where id='" & TextoSql(tabela.Rows(0).Item("id")) & "'")

            Else
                Throw New Exception("Não foi possível selecionar os dados do produto no histórico,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the current movement and keeps later balances consistent. Rows for the same store,
    ''' sector and product dated after Data.DataEstoque are read first; if there are none, the
    ''' movement is written alone. Otherwise the movement is written, those later rows are deleted,
    ''' and each is written again in date and id order through GravaProdutoEstoqueNovoSub, so its
    ''' balance is recomputed from the one before it. Example: day 5 +10 (balance 10), day 10 -3
    ''' (balance 7), new +4 on day 7: the new row gets 14 and the replayed day-10 row gets 11.
    ''' </summary>
    Sub GravaProdutoEstoqueNovo()
        Try

            'sempre verificar se existe algum movimentação de produto que a data das operações seja superior a informada,
            'caso exista deve deletar todas as movimentações deste produto e do setor e refazer o lançamento
            Dim setorOperacaoEstoque As String = ""
            Dim tabela As New DataTable

            ' Keeps the first ten characters so that a value with a time part compares as a day in
            ' the queries that follow.
            Data.DataEstoque = Mid(Data.DataEstoque, 1, 10)

            ' Snapshot of the later rows, taken before anything is written or deleted; it drives
            ' the replay.
            tabela = RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>'" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' order by data asc,id asc")

            If tabela.Rows.Count > 0 Then

                ' The new movement is written before the delete, so a failure here leaves the
                ' later rows in place.
                GravaProdutoEstoqueNovoSub(ObterDescricaoSetorOperacao())

                'exclui todos os produtos posterior a data informada neste setor
                RealizaConecaoMysqlDataTable("delete from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and data>'" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "'")

                ' Each stored row's fields are copied into the shared holders before the row is
                ' rewritten. After the loop, Produto, Data and DadosEstoque therefore describe the
                ' last replayed row. The rewritten rows get new ids, the current operator and the
                ' current time.
                For i = 0 To tabela.Rows.Count - 1
                    setorOperacaoEstoque = tabela.Rows(i).Item("setor_operacao")

                    If setorOperacaoEstoque = "IVENTARIO" Then
                        setorOperacaoEstoque = "INVENTARIO"
                    End If


                    Data.DataEstoque = tabela.Rows(i).Item("data")

                    ' Any operador other than ENTRADA, including an empty one, is replayed as
                    ' SAIDA.
                    If tabela.Rows(i).Item("operador") = "ENTRADA" Then
                        DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                    Else
                        DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                    End If

                    DadosEstoque.DescricaoOperacao = tabela.Rows(i).Item("descricao_operacao")
                    DadosEstoque.NumeroReferencia = tabela.Rows(i).Item("numero_operacao")
                    DadosEstoque.SubEstoque = tabela.Rows(i).Item("sub_setor_estoque")
                    Produto.IdLojaCadastro = tabela.Rows(i).Item("idloja")
                    Produto.NomeFantasiaEmpresaOperacao = tabela.Rows(i).Item("fantasia_empresa")
                    Produto.CodigoProduto = tabela.Rows(i).Item("codigo_produto")
                    ' These two fields are overwritten by the previous balance inside
                    ' GravaProdutoEstoqueNovoSub. The movement amounts reach it through the
                    ' QtdTotal*Informada fields set next; for an inventory row these are the
                    ' counted amounts that reset the balance.
                    Produto.QtdUndVenda = tabela.Rows(i).Item("qtdinformada_fator_venda")
                    Produto.QtdUndCompra = tabela.Rows(i).Item("qtdinformada_fator_compra")

                    Produto.QtdTotalCompraInformada = tabela.Rows(i).Item("qtdinformada_fator_compra")
                    Produto.QtdTotalVendaInformada = tabela.Rows(i).Item("qtdinformada_fator_venda")

                    Produto.SetorEstoque = tabela.Rows(i).Item("setor_estoque")

                    ' The stored label is passed as read; GravaProdutoEstoqueNovoSub maps
                    ' IVENTARIO to INVENTARIO itself.
                    GravaProdutoEstoqueNovoSub(tabela.Rows(i).Item("setor_operacao"))

                    If setorOperacaoEstoque <> "INVENTARIO" Then

                    End If


                Next

            Else
                GravaProdutoEstoqueNovoSub(ObterDescricaoSetorOperacao())
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the earliest movement date of the product in Produto.SetorEstoque between
    ''' Data.DataInicial and Data.DataFinal, ignoring INVENTARIO and ATUALIZACAO AUTOMATICA rows,
    ''' and stores it in Data.DataEstoque. It returns False and leaves DataEstoque unchanged when
    ''' there is no such row.
    ''' </summary>
    Function ObterDataMovimentacaoEstoque() As Boolean
        Try
            Dim tabela As New DataTable
            Dim saldoCompra As Double
            Dim saldo As Double = 0
            saldoCompra = 0

            produtoCadastro.IdLojaCadastro = Produto.IdLojaCadastro
            tabela = RealizaConecaoMysqlDataTable("select data from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_operacao<>'INVENTARIO' " & _
                                                 "and setor_operacao<>'ATUALIZACAO AUTOMATICA' and data>='" & TextoSql(FormataDataMysql(Data.DataInicial)) & "' and data<='" & TextoSql(FormataDataMysql(Data.DataFinal)) & "' and setor_estoque='" & TextoSql(Produto.SetorEstoque) & "' and codigo_produto='" & TextoSql(Produto.CodigoProduto) & "' order by data asc limit 0,1")

            If tabela.Rows.Count > 0 Then
                Data.DataEstoque = tabela.Rows(0).Item("data")
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the balance on a date from the latest ledger row dated on or before it, with id
    ''' breaking ties within a day, and copies that row's running balances and values into Produto.
    ''' No row means no stock yet, so all four fields become 0. It returns True unless the query
    ''' throws. It takes its filters as parameters instead of from Produto, but still writes its
    ''' result into Produto.
    ''' </summary>
    Function ObterQtdProdutoNovo(ByVal codigoProduto As Double, ByVal dataBase As Date, ByVal setorEstoque As String, ByVal codigoEmpresa As Double) As Boolean
        Try
            Dim returnoDadosProduto As DataTable
            returnoDadosProduto = RealizaConecaoMysqlDataTable("select id,estoque_fator_venda_atual,estoque_fator_compra_atual,valor_estoque,valor_operacao from gw_historico_estoque where data<='" & FormataDataMysql(dataBase) & "' and idloja='" & codigoEmpresa & "' and codigo_produto='" & codigoProduto & "' and setor_estoque='" & TextoSql(setorEstoque) & "' order by data desc,id desc limit 0,1")

            If returnoDadosProduto.Rows.Count > 0 Then
                Produto.QtdUndVenda = returnoDadosProduto.Rows(0).Item("estoque_fator_venda_atual")
                Produto.QtdUndCompra = returnoDadosProduto.Rows(0).Item("estoque_fator_compra_atual")
                Produto.ValorEstoque = returnoDadosProduto.Rows(0).Item("valor_estoque")
                Produto.ValorOperacao = returnoDadosProduto.Rows(0).Item("valor_operacao")
            Else
                Produto.QtdUndVenda = 0
                Produto.QtdUndCompra = 0
                Produto.ValorEstoque = 0
                Produto.ValorOperacao = 0
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as ObterQtdProdutoNovo, but it returns the whole latest row (or an empty table)
    ''' and does not touch Produto.
    ''' </summary>
    Function ObterQtdProdutoNovoDataTableRetorno(ByVal codigoProduto As Double, ByVal dataBase As Date, ByVal setorEstoque As String, ByVal codigoEmpresa As Double) As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where data<='" & FormataDataMysql(dataBase) & "' and idloja='" & codigoEmpresa & "' and codigo_produto='" & codigoProduto & "' and setor_estoque='" & TextoSql(setorEstoque) & "' order by data desc,id desc limit 0,1")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a stock position as of Data.DataEstoque for one or more sectors, with
    ''' Produto.SetorEstoque holding sector names separated by '!'. It finds each distinct product
    ''' and sector pair with rows up to that date, then fetches and merges the latest row of each
    ''' pair. The result is one full ledger row per pair, whose estoque_*_atual columns are the
    ''' balances.
    ''' </summary>
    Function ObterPosicaoEstoqueGeral() As DataTable
        Try


            Dim tabela As New DataTable
            Dim tabelaProduto As New DataTable
            Dim tabelaQtd As New DataTable

            Dim sqlSelect As String = "select DISTINCT codigo_produto,setor_estoque from gw_historico_estoque where "
            Dim sqlSetor As String = ""
            Dim stringOrWhere As String = ""

            ' An empty SetorEstoque splits into a single empty name, so the query then matches
            ' only rows with an empty sector.
            Dim setorSelecionado() As String = Split(Produto.SetorEstoque, "!")


            ' For sectors A and B the condition is the plain clause for A followed by ' or ( ... B
            ' ... )'. AND binds tighter than OR, so the first clause without parentheses still
            ' groups correctly.
            For i = 0 To setorSelecionado.Length - 1

                If stringOrWhere = "" Then
                    stringOrWhere = "idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(setorSelecionado(i)) & "' and data<='" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "'"
                Else
                    stringOrWhere = stringOrWhere & " or ( idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and setor_estoque='" & TextoSql(setorSelecionado(i)) & "' and data<='" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "')"
                End If

            Next


            tabela = RealizaConecaoMysqlDataTable(sqlSelect & stringOrWhere & sqlSetor)


            For i = 0 To tabela.Rows.Count - 1

                If IsNothing(utilitarios) = False Then

                End If

                tabelaProduto = RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where idloja='" & TextoSql(Produto.IdLojaCadastro) & "' and codigo_produto='" & TextoSql(tabela.Rows(i).Item("codigo_produto")) & "' and setor_estoque='" & TextoSql(tabela.Rows(i).Item("setor_estoque")) & "' and data<='" & TextoSql(FormataDataMysql(Data.DataEstoque)) & "' order by data desc,id desc limit 0,1")

                ' Merging into the empty table takes the schema from the first merged result, so
                ' the output has all ledger columns. With no pairs, it stays an empty table
                ' without columns.
                tabelaQtd.Merge(tabelaProduto)
            Next

            Return tabelaQtd
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
