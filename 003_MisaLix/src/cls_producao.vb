' Manages production orders for a store. A production number groups one or more finished products
' in gw_estoque_producao, and each product has ingredient lines in gw_estoque_producaoinsumos
' derived from its gw_estoque_fichatecnica recipe rows. The usual path is PesquisaProduto to load
' product and recipe data, Gravar to write the product row, and GravaInsumos to rebuild its
' ingredient lines. FinalizaProducao then posts stock movements through cls_historico_estoque, and
' FinalizaProducaoCadastro flags everything finished. The other functions build DataTables for
' grids and reports by recomputing quantities and costs from the recipe, and state passes between
' calls through the instance fields.
Imports MisaLix.mdllicenca
Imports MySql.Data.MySqlClient

Public Class cls_producao

    ''' <summary>
    ''' Shared by the costing methods below. Its idLojaCadastro is reassigned before many lookups.
    ''' When CarregaValorCustoInsumoComFicha returns Nothing, the caller falls back to prices from
    ''' gw_produto.
    ''' </summary>
    Dim cadastroFichaTecnica As New cls_ficha_tecnica
    ''' <summary>
    ''' Created on first use by FinalizaProducao or CarregaInformacoesRelatorioProducaoDetalhe, then
    ''' kept for later calls on this instance.
    ''' </summary>
    Dim produto As cls_produto_venda
    ''' <summary>
    ''' One instance is reused for every stock movement FinalizaProducao posts. Each movement
    ''' overwrites its Produto, Data and DadosEstoque fields before GravaProdutoEstoqueNovo is
    ''' called, so nothing from a previous movement needs to be cleared.
    ''' </summary>
    Dim historicoEstoque As New cls_historico_estoque

    ''' <summary>
    ''' Store identifier used as the idloja filter by most queries here. Several methods filter on
    ''' idloja instead, so both must hold the same store for saved rows and loaded rows to line up.
    ''' </summary>
    Public Property idLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property
    Private _idLojaCadastro As String

    ''' <summary>
    ''' Stamped into numero_caixa by the inserts and updates here. Gravar also uses it to look up
    ''' the newest active row of this register.
    ''' </summary>
    Public Property numeroCaixa() As Double
        Get
            Return _numeroCaixa
        End Get
        Set(ByVal value As Double)
            _numeroCaixa = value
        End Set
    End Property
    Private _numeroCaixa As Double

    ''' <summary>
    ''' Groups rows across both production tables. Zero means no number yet: Gravar then asks
    ''' GeraNumeroProducao for one, and FinalizaProducaoCadastro returns without doing anything when
    ''' the value is zero or negative.
    ''' </summary>
    Public Property numeroProducao() As Double
        Get
            Return _numeroProducao
        End Get
        Set(ByVal value As Double)
            _numeroProducao = value
        End Set
    End Property
    Private _numeroProducao As Double


    ''' <summary>
    ''' Exposed as String over a Double field, so any value assigned must convert to a number.
    ''' CarregaInformacoesProducao fills the field directly with the id of the origin sector.
    ''' </summary>
    Public Property codigoSetorEstoqueSaida() As String
        Get
            Return _codigoSetorEstoqueSaida
        End Get
        Set(ByVal value As String)
            _codigoSetorEstoqueSaida = value
        End Set
    End Property
    Private _codigoSetorEstoqueSaida As Double

    ''' <summary>
    ''' Holds the id of the destination sector, resolved from its description by
    ''' CarregaInformacoesProducao.
    ''' </summary>
    Public Property codigoSetorEstoqueEntrada() As Double
        Get
            Return _codigoSetorEstoqueEntrada
        End Get
        Set(ByVal value As Double)
            _codigoSetorEstoqueEntrada = value
        End Set
    End Property
    Private _codigoSetorEstoqueEntrada As Double

    ''' <summary>
    ''' The origin sector is stored by description, not id. It is written to setor_origem and is the
    ''' sector ingredients leave from when FinalizaProducao posts exits.
    ''' </summary>
    Public Property descricaoSetorEstoqueSaida() As String
        Get
            Return _descricaoSetorEstoqueSaida
        End Get
        Set(ByVal value As String)
            _descricaoSetorEstoqueSaida = value
        End Set
    End Property
    Private _descricaoSetorEstoqueSaida As String

    ''' <summary>
    ''' The destination sector is stored by description. It is written to setor_destino, is the
    ''' sector whose current stock the lookups read, and receives the finished product on
    ''' finalization.
    ''' </summary>
    Public Property descricaoSetorEstoqueEntrada() As String
        Get
            Return _descricaoSetorEstoqueEntrada
        End Get
        Set(ByVal value As String)
            _descricaoSetorEstoqueEntrada = value
        End Set
    End Property
    Private _descricaoSetorEstoqueEntrada As String

    ''' <summary>
    ''' Code of the finished product. PesquisaProduto, Gravar, GravaInsumos and ExcluirProduto all
    ''' key on it together with the production number.
    ''' </summary>
    Public Property codigoProdutoProducao() As String
        Get
            Return _codigoProdutoProducao
        End Get
        Set(ByVal value As String)
            _codigoProdutoProducao = value
        End Set
    End Property
    Private _codigoProdutoProducao As String


    Public Property descricaoProdutoProducao() As String
        Get
            Return _descricaoProdutoProducao
        End Get
        Set(ByVal value As String)
            _descricaoProdutoProducao = value
        End Set
    End Property
    Private _descricaoProdutoProducao As String


    ''' <summary>
    ''' Shelf-life days set by PesquisaProduto from dias_vencimento; zero when the product has none.
    ''' </summary>
    Public Property diasVencimento() As Integer
        Get
            Return _diasVencimento
        End Get
        Set(ByVal value As Integer)
            _diasVencimento = value
        End Set
    End Property
    Private _diasVencimento As Integer

    ''' <summary>
    ''' Set by PesquisaProduto to dataProducao plus diasVencimento, or to Date.MinValue when there
    ''' is no shelf life. Gravar stores it in validade.
    ''' </summary>
    Public Property dataVencimento() As Date
        Get
            Return _dataVencimento
        End Get
        Set(ByVal value As Date)
            _dataVencimento = value
        End Set
    End Property
    Private _dataVencimento As Date

    ''' <summary>
    ''' Stored as data_base by Gravar and GravaInsumos. It must be set before PesquisaProduto runs,
    ''' because the expiry date is counted from it.
    ''' </summary>
    Public Property dataProducao() As Date
        Get
            Return _dataProducao
        End Get
        Set(ByVal value As Date)
            _dataProducao = value
        End Set
    End Property
    Private _dataProducao As Date

    ''' <summary>
    ''' Sale unit of the finished product, filled from Und_Venda and written to the und column by
    ''' Gravar.
    ''' </summary>
    Public Property TipoQtd() As String
        Get
            Return _TipoQtd
        End Get
        Set(ByVal value As String)
            _TipoQtd = value
        End Set
    End Property
    Private _TipoQtd As String

    ''' <summary>
    ''' Loss unit: "%" when the recipe's opcao_perda is 0, otherwise the recipe's und_insumo.
    ''' </summary>
    Public Property undPerca() As String
        Get
            Return _undPerca
        End Get
        Set(ByVal value As String)
            _undPerca = value
        End Set
    End Property
    Private _undPerca As String

    Public Property valorPerda() As Double
        Get
            Return _valorPerda
        End Get
        Set(ByVal value As Double)
            _valorPerda = value
        End Set
    End Property
    Private _valorPerda As Double

    ''' <summary>
    ''' Yield of the recipe, read by PesquisaProduto from the newest active recipe row.
    ''' </summary>
    Public Property rendimentoReceita() As Double
        Get
            Return _rendimentoReceita
        End Get
        Set(ByVal value As Double)
            _rendimentoReceita = value
        End Set
    End Property
    Private _rendimentoReceita As Double

    ''' <summary>
    ''' Latest stock of the product in the destination sector, read from gw_historico_estoque by
    ''' PesquisaProduto; zero when no history row exists.
    ''' </summary>
    Public Property qtdEstoqueAtual() As Double
        Get
            Return _qtdEstoqueAtual
        End Get
        Set(ByVal value As Double)
            _qtdEstoqueAtual = value
        End Set
    End Property
    Private _qtdEstoqueAtual As Double

    ''' <summary>
    ''' Quantity to produce. GravaInsumos scales each ingredient by qtd divided by the recipe yield,
    ''' and Gravar stores it as the product row's qtd.
    ''' </summary>
    Public Property qtd() As Double
        Get
            Return _qtd
        End Get
        Set(ByVal value As Double)
            _qtd = value
        End Set
    End Property
    Private _qtd As Double

    Public Property custo() As Double
        Get
            Return _custo
        End Get
        Set(ByVal value As Double)
            _custo = value
        End Set
    End Property
    Private _custo As Double

    Public Property valorUnitario() As String
        Get
            Return _valorUnitario
        End Get
        Set(ByVal value As String)
            _valorUnitario = value
        End Set
    End Property
    Private _valorUnitario As Double


    '-------------------------------------------------------------------
    ' Desativando Inventario
    '-------------------------------------------------------------------
    Public Sub Excluir()

        Try

            ' Soft-deletes every active product row of this production number. The operator, time
            ' and register are stamped on the rows it flags.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numeroCaixa & "'" &
                  " WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & _numeroProducao & "'")

            ' Ingredient lines are deleted outright rather than flagged, so none of them remain
            ' after this call.
            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_producaoinsumos WHERE idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & _numeroProducao & "'")

        Catch e As Exception

            ' Errors here and in the other methods are rethrown as ArgumentException with the
            ' original message.
            Throw New ArgumentException(e.Message)

        End Try

    End Sub

    Public Sub ExcluirProduto()

        Try

            ' Soft-deletes a single product within the production number. Unlike Excluir, it
            ' leaves that product's lines in gw_estoque_producaoinsumos; GravaInsumos is what
            ' clears them when the product is saved again.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numeroCaixa & "'" &
                  " WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & _numeroProducao & "' and codigo_produto = '" & EscapaSql(_codigoProdutoProducao) & "'")

        Catch e As Exception

            Throw New ArgumentException(e.Message)

        End Try

    End Sub

    Sub GravaInsumos()

        Try

            ' Rebuilds the ingredient lines of the current product. It deletes the old lines,
            ' reads the recipe and inserts one line per recipe ingredient, holding its quantity
            ' and cost for qtd units. Run it after Gravar, with qtd, dataProducao, the sector
            ' descriptions and the product code set. A product not flagged producao = 1 raises an
            ' error; a product without active recipe rows ends with no ingredient lines.
            Dim calculoQtdLiq As Double
            Dim custoTotal As Double
            ' Keeps the value 0, and that value is what each inserted line receives in its
            ' finalizado column, so new lines start unfinished.
            Dim loja As Integer = 0
            Dim tableFiltroProduto As New DataTable
            Dim TableFictaTecnica As New DataTable
            Dim tableProduto As New DataTable

            'Apagar os item existentes para reinserir as novas seleções,caso usuario tenha alterado
            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_producaoinsumos WHERE idloja='" & EscapaSql(idloja) & "' AND numero_producao = '" & _numeroProducao & "' AND codigo_produto_principal = '" & EscapaSql(_codigoProdutoProducao) & "'")

            ' Only the newest production-enabled row of the product is checked. The delete above
            ' has already run, so a missing product leaves the production without old lines and
            ' then throws.
            tableFiltroProduto = RealizaConecaoMysqlDataTable("select * from gw_produto where idloja='" & EscapaSql(idloja) & "' and codigo='" & EscapaSql(_codigoProdutoProducao) & "' and producao = 1 order by id desc limit 1")

            If tableFiltroProduto.Rows.Count > 0 Then

                Dim vGrupo As String = tableFiltroProduto.Rows(0).Item("Grupo")
                Dim vSubGrupo As String = tableFiltroProduto.Rows(0).Item("Subgrupo")
                Dim vUnidadeVenda As String = tableFiltroProduto.Rows(0).Item("Und_Venda")

                TableFictaTecnica = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where idloja='" & EscapaSql(idloja) & "' and codigo_produtomaster='" & EscapaSql(_codigoProdutoProducao) & "' and excluido = 0")

                If TableFictaTecnica.Rows.Count > 0 Then

                    For i As Integer = 0 To TableFictaTecnica.Rows.Count - 1

                        ' Takes the price from the newest non-deleted product row with the
                        ' ingredient code. When none exists, the price stays 0, the factor 0 and
                        ' the unit empty.
                        tableProduto = RealizaConecaoMysqlDataTable("select id, codigo, preco_compra, fator_conversao, und_venda from gw_produto where excluido = 0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and codigo='" & EscapaSql(TableFictaTecnica.Rows(i).Item("codigo_insumo")) & "' order by id desc limit 1")

                        Dim precoCusto As Double = 0
                        Dim fatorConversao As Double = 0
                        Dim undVenda As String = ""

                        If tableProduto.Rows.Count > 0 Then

                            precoCusto = tableProduto.Rows(0).Item("Preco_compra")
                            fatorConversao = tableProduto.Rows(0).Item("fator_conversao")
                            undVenda = tableProduto.Rows(0).Item("und_venda")

                        End If

                        ' A zero factor is treated as 1, so the fallback division below has a
                        ' non-zero divisor. For example, price 12 with factor 0 gives a unit price
                        ' of 12.
                        fatorConversao = IIf(fatorConversao = 0, 1, fatorConversao)
                        ' The ingredient quantity for this batch is the recipe's gross amount
                        ' scaled by qtd over yield, with a zero yield treated as 1. Example: qtd
                        ' 10, rendimento_receita 5, rendimento_bruto 2 gives 10 / 5 * 2 = 4. Loss
                        ' is not subtracted here, and FinalizaProducao later posts this stored
                        ' quantity as the ingredient exit.
                        calculoQtdLiq = (_qtd / IIf(TableFictaTecnica.Rows(i).Item("rendimento_receita") = 0, 1, TableFictaTecnica.Rows(i).Item("rendimento_receita"))) * TableFictaTecnica.Rows(i).Item("rendimento_bruto")

                        Dim TabelaFichaTecnicaEstoque As DataTable
                        Dim precoUnitarioFichaTecnica As Double
                        Dim vNovoCusto As Double

                        cadastroFichaTecnica.idLojaCadastro = idloja
                        ' When the ingredient has its own cost record, its custo and
                        ' fator_conversao go through CalculaValorUnitario and then
                        ' CalculaCustoBruto with the batch quantity. Otherwise the purchase price
                        ' read above is used.
                        TabelaFichaTecnicaEstoque = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(TableFictaTecnica.Rows(i).Item("codigo_insumo"))
                        If Not IsNothing(TabelaFichaTecnicaEstoque) Then

                            precoUnitarioFichaTecnica = cadastroFichaTecnica.CalculaValorUnitario(TabelaFichaTecnicaEstoque.Rows(0).Item("custo"), TabelaFichaTecnicaEstoque.Rows(0).Item("fator_conversao"))
                            vNovoCusto = cadastroFichaTecnica.CalculaCustoBruto(precoUnitarioFichaTecnica, calculoQtdLiq)

                        Else

                            ' Fallback: the unit price is the purchase price divided by the
                            ' conversion factor, and the cost is that price times the batch
                            ' quantity. Example: price 20, factor 10 and quantity 4 give 2 per
                            ' unit and 8 in total.
                            precoUnitarioFichaTecnica = precoCusto / fatorConversao

                            vNovoCusto = precoUnitarioFichaTecnica * calculoQtdLiq

                        End If

                        custoTotal = precoCusto

                        ' Each line stores the scaled quantity, the batch cost and the unit price,
                        ' each formatted by FormataMoedaMysql. It also stores the origin and
                        ' destination sector descriptions, which the finalization report later
                        ' matches on setor_destino.
                        RealizaConecaoMysqlDataTable("insert into gw_estoque_producaoinsumos (numero_producao,numero_caixa,idloja,codigo_operador,nome_operador,datahora,data_base,finalizado,codigo_produto_principal,codigo_produto,descricao_produto,und,qtd,custo,setor_origem,setor_destino, unitario) values ('" &
                                         _numeroProducao & "', '" &
                                         numeroCaixa & "', '" &
                                         EscapaSql(_idLojaCadastro) & "', '" &
                                         EscapaSql(CodigoUsuarioAbertura) & "', '" &
                                         EscapaSql(NomeUsuarioAbertura) & "', '" &
                                         ObterDataHoraPadraoMysql() & "', '" &
                                         FormataDataMysql(_dataProducao) & "', '" &
                                         loja & "', '" &
                                         EscapaSql(_codigoProdutoProducao) & "', '" &
                                         EscapaSql(TableFictaTecnica.Rows(i).Item("codigo_insumo")) & "', '" &
                                         EscapaSql(TableFictaTecnica.Rows(i).Item("descricao_insumo")) & "', '" &
                                         EscapaSql(undVenda) & "', '" &
                                         FormataMoedaMysql(calculoQtdLiq) & "', '" &
                                         FormataMoedaMysql(vNovoCusto) & "', '" &
                                         EscapaSql(_descricaoSetorEstoqueSaida) & "', '" &
                                         EscapaSql(_descricaoSetorEstoqueEntrada) & "', '" &
                                         FormataMoedaMysql(precoUnitarioFichaTecnica) & "')")


                    Next

                End If

            Else

                ' Raised when the product is missing or not flagged for production.
                Throw New ArgumentException("Insumo para este produto não encontrado para produção. Operação cancelada.")

            End If

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Sub

    '-------------------------------------------------------------------
    ' Fechando Inventario
    '-------------------------------------------------------------------
    Sub FinalizaProducaoCadastro()

        Try

            ' Marks the production finished on both tables. FinalizaProducao selects only rows
            ' with finalizado = 0, so it has to run before this call. A number of zero or less
            ' means nothing was saved, and the method returns without touching the database.
            If _numeroProducao <= 0 Then

                Exit Sub

            End If

            ' The header update touches only active rows, so product rows removed by
            ' ExcluirProduto keep finalizado at 0.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producao SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', numero_caixa = '" & numeroCaixa & "'" &
                  " WHERE excluido = 0 AND idloja = '" & EscapaSql(idloja) & "' AND numero_producao = '" & _numeroProducao & "'")

            ' The ingredient lines are flagged whatever their state, since that table is not
            ' filtered by excluido here.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producaoinsumos SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', numero_caixa = '" & numeroCaixa & "' WHERE idloja = '" & EscapaSql(idloja) & "' AND numero_producao = '" & _numeroProducao & "'")

        Catch e As Exception

            Throw New ArgumentException(e.Message)

        End Try

    End Sub

    Function AtualizaValorCompraProdutoPrincipal(vCodProduto As Double)

        Try

            Dim vCustoTotal As Double
            Dim precoCustoRelatorio As Double
            Dim fatorConversaoRelatorio As Double
            Dim vTableConfere As New DataTable
            Dim vtableInsumo As New DataTable
            Dim newCusto As Double

            ' Recomputes the purchase price of product vCodProduto as the cost of one recipe. For
            ' each ingredient it adds the cost of rendimento_bruto units, without scaling by a
            ' produced quantity. The inner join drops recipe ingredients that have no active
            ' product row in this store. With no rows the total stays 0, and preco_compra is
            ' written as 0. The function returns Nothing.
            vtableInsumo = RealizaConecaoMysqlDataTable("SELECT eft.codigo_produtomaster, eft.rendimento_bruto, eft.codigo_insumo, p.preco_compra, p.fator_conversao FROM gw_estoque_fichatecnica As eft INNER JOIN gw_produto As p ON (p.codigo = eft.codigo_insumo AND p.excluido = 0 AND p.idloja = '" & EscapaSql(_idLojaCadastro) & "') WHERE eft.excluido = 0 AND eft.idloja = '" & EscapaSql(_idLojaCadastro) & "' AND eft.codigo_produtomaster = '" & vCodProduto & "'")

            If vtableInsumo.Rows.Count > 0 Then

                For i As Integer = 0 To vtableInsumo.Rows.Count - 1

                    ' An ingredient with its own cost record uses that custo and factor; otherwise
                    ' the joined preco_compra and fator_conversao are used.
                    vTableConfere = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vtableInsumo.Rows(i).Item("codigo_insumo"))

                    If Not IsNothing(vTableConfere) Then
                        precoCustoRelatorio = vTableConfere.Rows(0).Item("custo")
                        fatorConversaoRelatorio = vTableConfere.Rows(0).Item("fator_conversao")
                    Else
                        precoCustoRelatorio = vtableInsumo.Rows(i).Item("preco_compra")
                        fatorConversaoRelatorio = vtableInsumo.Rows(i).Item("fator_conversao")
                    End If

                    newCusto = cadastroFichaTecnica.CalculaValorUnitario(precoCustoRelatorio, fatorConversaoRelatorio)

                    ' Accumulates over all ingredients, so the final vCustoTotal is the price of a
                    ' single recipe yield.
                    vCustoTotal += cadastroFichaTecnica.CalculaCustoBruto(newCusto, vtableInsumo.Rows(i).Item("rendimento_bruto"))

                Next

            End If

            ' Updates every active product row with this code in the store, not only the newest
            ' one.
            RealizaConecaoMysqlDataTable("UPDATE gw_produto SET preco_compra = '" & FormataMoedaMysql(vCustoTotal) & "' WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo = '" & vCodProduto & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    Function Gravar() As String

        ' Saves the current product into the production and returns the production number as text.
        ' It generates a number when none is set, soft-deletes any active row for the same product
        ' and number, inserts a minimal row and then fills the remaining columns with an update.
        ' Saving the same product twice therefore leaves one active row holding the latest values.
        Try

            Dim vTableConfere As New DataTable
            Dim vCustoPrincipal As Double

            If _numeroProducao = 0 Then
                ' The generated number stays in the field, so GravaInsumos and FinalizaProducao on
                ' the same instance work on it.
                _numeroProducao = GeraNumeroProducao()
            End If

            ' deletar os excluidos anteriores desse número
            vTableConfere = RealizaConecaoMysqlDataTable("select id from gw_estoque_producao where codigo_produto='" & EscapaSql(_codigoProdutoProducao) & "' and excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_producao = '" & _numeroProducao & "'")
            ' Flags the earlier active row as deleted before inserting, so the update at the end
            ' of this method, which is keyed on product, number and excluido = 0, reaches only the
            ' new row.
            If vTableConfere.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & _numeroProducao & "' AND codigo_produto = '" & EscapaSql(_codigoProdutoProducao) & "'")
            End If


            ' Inserts only the key columns. Sectors, dates, description, unit, quantity and
            ' validity are written by the update below.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_producao (idLoja, datahora, nome_operador, codigo_operador, numero_producao, codigo_produto,numero_caixa) VALUES ('" & EscapaSql(_idLojaCadastro) & "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaSql(NomeUsuarioAbertura) & "', '" & EscapaSql(CodigoUsuarioAbertura) & "', '" & _numeroProducao & "', '" & EscapaSql(_codigoProdutoProducao) & "','" & _numeroCaixa & "')")

            ' Only whether an active row exists for this store and register matters here. When
            ' none is found, a message box is shown and an empty string is returned instead of the
            ' number.
            vTableConfere = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_producao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_caixa='" & _numeroCaixa & "' ORDER BY id desc limit 0,1")
            If vTableConfere.Rows.Count <= 0 Then
                MsgBox("Não foi possível encontrar o id do inventário na função de gravação de invenatário!", vbCritical, "Gw")
                Return ""
            End If

            ' The description is uppercased, stripped of accents and trimmed before storing, and
            ' qtd goes through FormataMoedaMysql. validade receives dataVencimento concatenated as
            ' text, so its format follows Visual Basic's date-to-string conversion.
            RealizaConecaoMysqlDataTable("update gw_estoque_producao set numero_caixa='" & _numeroCaixa &
                                         "', idloja = '" & EscapaSql(_idLojaCadastro) &
                                         "', setor_origem='" & EscapaSql(_descricaoSetorEstoqueSaida) &
                                         "', setor_destino='" & EscapaSql(_descricaoSetorEstoqueEntrada) &
                                         "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) &
                                         "', nome_operador='" & EscapaSql(NomeUsuarioAbertura) &
                                         "',datahora='" & ObterDataHoraPadraoMysql() &
                                         "',data_base='" & FormataDataMysql(_dataProducao) &
                                         "', codigo_produto='" & EscapaSql(_codigoProdutoProducao) &
                                         "', descricao_produto='" & EscapaSql(Trim(RemoveAcentos(UCase(_descricaoProdutoProducao)))) &
                                         "', und='" & EscapaSql(_TipoQtd) &
                                         "', qtd='" & FormataMoedaMysql(_qtd) &
                                         "',validade='" & _dataVencimento &
                                         "' where codigo_produto='" & EscapaSql(_codigoProdutoProducao) & "' and excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_producao = '" & _numeroProducao & "'")


            ' The Double number is converted implicitly to the String return type.
            Return _numeroProducao

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaListaProducaoPendente() As DataTable

        Try

            ' Lists the unfinished, non-deleted productions of the store in id order, one row per
            ' production number because of the GROUP BY.
            Dim vTable As New DataTable

            Dim vTableListaFinalizacoesPendentes As New DataTable
            vTableListaFinalizacoesPendentes.Columns.Add("Id", GetType(Double))
            vTableListaFinalizacoesPendentes.Columns.Add("Nº de Produção", GetType(Double))
            vTableListaFinalizacoesPendentes.Columns.Add("Data e Hora", GetType(Date))
            vTableListaFinalizacoesPendentes.Columns.Add("Operador", GetType(String))
            vTableListaFinalizacoesPendentes.Columns.Add("Setor de Origem", GetType(String))
            vTableListaFinalizacoesPendentes.Columns.Add("Setor de Destino", GetType(String))

            ' The id, time, operator and sectors of each group come from one row of the group,
            ' chosen by MySQL, because those columns are neither grouped nor aggregated.
            vTable = RealizaConecaoMysqlDataTable("SELECT id, numero_producao, datahora, nome_operador, setor_origem, setor_destino FROM gw_estoque_producao WHERE excluido=0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND finalizado=0 GROUP BY numero_producao ORDER BY id")

            If vTable.Rows.Count > 0 Then

                For i As Integer = 0 To vTable.Rows.Count - 1

                    ' datahora goes through FormatDateTime with GeneralDate and is then stored
                    ' back into a Date column.
                    vTableListaFinalizacoesPendentes.Rows.Add(vTable.Rows(i)("id"), vTable.Rows(i)("numero_producao"), FormatDateTime(vTable.Rows(i)("datahora"), DateFormat.GeneralDate), vTable.Rows(i)("nome_operador"), vTable.Rows(i)("setor_origem"), vTable.Rows(i)("setor_destino"))

                Next

            End If
            vTable = Nothing

            Return vTableListaFinalizacoesPendentes

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function


    Function CarregaListaProdutoProducaoSelecionada() As DataTable

        Try

            ' Lists the products saved under the current production number with their latest stock
            ' in the destination sector. descricaoSetorEstoqueEntrada must be set before calling;
            ' a product without history in that sector shows 0.
            Dim vTable As New DataTable
            Dim vTableEstoque As New DataTable
            Dim SomaQtdEstoqueAtual As Double

            Dim vTableProdutosSelecionados As New DataTable
            vTableProdutosSelecionados.Columns.Add("Id", GetType(Double))
            vTableProdutosSelecionados.Columns.Add("Código", GetType(Double))
            vTableProdutosSelecionados.Columns.Add("Descrição", GetType(String))
            vTableProdutosSelecionados.Columns.Add("Tipo Qtd.", GetType(String))
            vTableProdutosSelecionados.Columns.Add("Qtd. Estoque", GetType(Decimal))
            vTableProdutosSelecionados.Columns.Add("Quantidade", GetType(Decimal))

            vTable = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, und, Qtd FROM gw_estoque_producao WHERE excluido=0 AND idloja = '" & EscapaSql(idloja) & "' AND numero_producao = '" & _numeroProducao & "' ORDER BY id")

            If vTable.Rows.Count > 0 Then

                For i As Integer = 0 To vTable.Rows.Count - 1

                    ' ORDER BY id DESC LIMIT 1 takes the newest estoque_fator_venda_atual as the
                    ' current stock, not a sum of movements.
                    vTableEstoque = RealizaConecaoMysqlDataTable("SELECT estoque_fator_venda_atual FROM gw_historico_estoque WHERE idloja='" & EscapaSql(idloja) &
                                                        "' AND codigo_produto='" & EscapaSql(vTable.Rows(i).Item("codigo_produto")) &
                                                        "' AND setor_estoque = '" & EscapaSql(_descricaoSetorEstoqueEntrada) &
                                                        "' ORDER BY id DESC LIMIT 1")

                    If vTableEstoque.Rows.Count > 0 Then

                        SomaQtdEstoqueAtual = vTableEstoque.Rows(0).Item("estoque_fator_venda_atual")

                    Else

                        SomaQtdEstoqueAtual = 0

                    End If

                    vTableProdutosSelecionados.Rows.Add(vTable.Rows(i).Item("id"),
                            vTable.Rows(i).Item("codigo_produto"),
                            vTable.Rows(i).Item("descricao_produto"),
                            vTable.Rows(i).Item("und"),
                            SomaQtdEstoqueAtual,
                            vTable.Rows(i).Item("Qtd"))

                Next

            End If

            vTable = Nothing
            vTableEstoque = Nothing
            Return vTableProdutosSelecionados

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInformacoesProducao(ByVal vNumeroProducao As Double) As DataTable

        Try

            ' Loads the sectors of an existing production into this instance and returns its
            ' active rows, or Nothing when the number has none. Sectors are read from the first
            ' row only.
            Dim vTable As New DataTable
            Dim vTableSetorOrigem As New DataTable
            Dim vTableSetorDestino As New DataTable

            vTable = RealizaConecaoMysqlDataTable("SELECT id, numero_producao, setor_origem, setor_destino FROM gw_estoque_producao WHERE excluido=0 AND idloja = '" & EscapaSql(idloja) & "' AND numero_producao = '" & vNumeroProducao & "' ORDER BY id")

            If vTable.Rows.Count > 0 Then

                ' A sector id is set only when an active, enabled sector with exactly that
                ' description exists. Otherwise the id already in the field stays.
                vTableSetorOrigem = RealizaConecaoMysqlDataTable("SELECT id, descricao FROM gw_setores_estoque WHERE excluido=0 AND idloja = '" & EscapaSql(idloja) & "' AND desativado = 0 AND descricao = '" & EscapaSql(vTable.Rows(0).Item("setor_origem")) & "' ORDER BY id")

                If vTableSetorOrigem.Rows.Count > 0 Then

                    _codigoSetorEstoqueSaida = vTableSetorOrigem.Rows(0).Item("id")

                End If

                vTableSetorDestino = RealizaConecaoMysqlDataTable("SELECT id, descricao FROM gw_setores_estoque WHERE excluido=0 AND idloja = '" & EscapaSql(idloja) & "' AND desativado = 0 AND descricao = '" & EscapaSql(vTable.Rows(0).Item("setor_destino")) & "' ORDER BY id")

                If vTableSetorDestino.Rows.Count > 0 Then

                    _codigoSetorEstoqueEntrada = vTableSetorDestino.Rows(0).Item("id")

                End If

                ' Descriptions are assigned whether or not a sector id was found, so they always
                ' match the stored production.
                _descricaoSetorEstoqueSaida = vTable.Rows(0).Item("setor_origem")
                _descricaoSetorEstoqueEntrada = vTable.Rows(0).Item("setor_destino")

                vTableSetorOrigem = Nothing
                vTableSetorDestino = Nothing

                Return vTable

            End If

            vTable = Nothing
            vTableSetorOrigem = Nothing
            vTableSetorDestino = Nothing
            Return Nothing

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaListaProdutoProducao() As DataTable

        Try

            ' Builds the grid of products in the current production, with days until expiry,
            ' recipe yield and current stock in the destination sector.
            Dim vTable As New DataTable("Produto Produção")

            Dim vTableLoja As New DataTable
            Dim vTableEstoque As New DataTable
            Dim SomaQtdEstoqueAtual As Double
            Dim vRendimento As Double

            vTable.Columns.Add("Id", GetType(Double))
            vTable.Columns.Add("Código", GetType(Double))
            vTable.Columns.Add("Descrição", GetType(String))
            vTable.Columns.Add("Dias", GetType(String))
            vTable.Columns.Add("Vencimento", GetType(String))
            vTable.Columns.Add("Unid. V.", GetType(String))
            vTable.Columns.Add("Rendimento", GetType(Double))
            vTable.Columns.Add("Qtd. Estoque", GetType(Decimal))
            vTable.Columns.Add("Quantidade", GetType(Decimal))

            Dim tableProdutosProducao As New DataTable
            tableProdutosProducao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, und, Qtd, validade FROM gw_estoque_producao WHERE excluido=0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & _numeroProducao & "' ORDER BY id")
            If tableProdutosProducao.Rows.Count > 0 Then

                For i As Integer = 0 To tableProdutosProducao.Rows.Count - 1

                    ' Stock is the newest history row of the product in the destination sector; 0
                    ' when there is none.
                    vTableEstoque = RealizaConecaoMysqlDataTable("SELECT estoque_fator_venda_atual FROM gw_historico_estoque WHERE idloja='" & EscapaSql(_idLojaCadastro) &
                                                        "' AND codigo_produto='" & EscapaSql(tableProdutosProducao.Rows(i).Item("codigo_produto")) &
                                                        "' AND setor_estoque = '" & EscapaSql(_descricaoSetorEstoqueEntrada) &
                                                        "' ORDER BY id DESC LIMIT 1")

                    If vTableEstoque.Rows.Count > 0 Then

                        SomaQtdEstoqueAtual = vTableEstoque.Rows(0).Item("estoque_fator_venda_atual")

                    Else

                        SomaQtdEstoqueAtual = 0

                    End If

                    ' Yield comes from the first active recipe row returned for the product.
                    vTableLoja = RealizaConecaoMysqlDataTable("SELECT rendimento_receita FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & EscapaSql(tableProdutosProducao.Rows(i).Item("codigo_produto")) & "'")
                    If vTableLoja.Rows.Count > 0 Then
                        vRendimento = vTableLoja.Rows(0).Item("rendimento_receita")
                    End If

                    Dim vQtdDias As String
                    Dim vDataVencimento As String
                    ' validade is compared with an empty string first and then with Date.MinValue.
                    ' Failing either check gives an empty day count and no expiry date.
                    If tableProdutosProducao.Rows(i).Item("validade") <> "" Then
                        If tableProdutosProducao.Rows(i).Item("validade") > Date.MinValue Then '0000-00-00
                            Dim vData As Date = FormatDateTime(tableProdutosProducao.Rows(i).Item("validade"), DateFormat.GeneralDate)
                            ' Days are counted from today, not from the production date. An expiry
                            ' 10 days ahead gives "10", and one already past gives a negative
                            ' number.
                            vQtdDias = DateDiff(DateInterval.Day, Date.Now.Date, vData)
                            vDataVencimento = vData
                        Else
                            vQtdDias = ""
                            vDataVencimento = Date.MinValue
                        End If
                    Else
                        vQtdDias = ""
                        vDataVencimento = Date.MinValue
                    End If


                    ' Date.MinValue is turned into an empty string, so products without shelf life
                    ' show a blank expiry.
                    vTable.Rows.Add(tableProdutosProducao.Rows(i).Item("id"),
                            tableProdutosProducao.Rows(i).Item("codigo_produto"),
                            tableProdutosProducao.Rows(i).Item("descricao_produto"),
                            vQtdDias,
                            IIf(vDataVencimento = Date.MinValue, "", vDataVencimento),
                            tableProdutosProducao.Rows(i).Item("und"),
                            vRendimento,
                            SomaQtdEstoqueAtual,
                            tableProdutosProducao.Rows(i).Item("Qtd"))

                Next

            End If

            Return vTable

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInsumosProdutoProducao(ByVal vCodigoProdutoMaster As Double, ByVal vQtdBrutaProdutoProducao As Double, ByVal vQtdRendimentoReceita As Double, Optional ByVal InsumosExistentes As DataTable = Nothing) As DataTable

        Try

            ' Computes the ingredient list of a product for a given produced quantity without
            ' writing anything. For each recipe row it derives the gross quantity, loss, net
            ' quantity, unit price and cost. When InsumosExistentes is passed, the rows are added
            ' to that table instead of a new one, so it must accept these twelve values in this
            ' order.
            Dim vTableFictaTecnica As New DataTable
            Dim vTableEstoque As New DataTable
            Dim TabelaFichaTecnicaEstoque As New DataTable
            Dim vTableListaInsumos As DataTable
            Dim fCustoBruto As Double
            Dim fPerda As Double
            Dim fQtdLiq As Double
            Dim fUnidadeVenda As String
            Dim fPrecoCusto As Double
            Dim fCustoBrutoFichaTecnica As Double

            vTableListaInsumos = New DataTable("Produto Ficha Tecnica")
            vTableListaInsumos.Columns.Add("Id", GetType(Double))
            vTableListaInsumos.Columns.Add("Código Master", GetType(Double))
            vTableListaInsumos.Columns.Add("Código", GetType(Double))
            vTableListaInsumos.Columns.Add("Descrição", GetType(String))
            vTableListaInsumos.Columns.Add("Grupo", GetType(String))
            vTableListaInsumos.Columns.Add("Subgrupo", GetType(String))
            vTableListaInsumos.Columns.Add("V. Unit.", GetType(Double))
            vTableListaInsumos.Columns.Add("Qtd. Bruta", GetType(Double))
            vTableListaInsumos.Columns.Add("Perda", GetType(Double))
            vTableListaInsumos.Columns.Add("Qtd. Líquida", GetType(Double))
            vTableListaInsumos.Columns.Add("Unidade", GetType(String))
            vTableListaInsumos.Columns.Add("Custo", GetType(Double))

            If Not IsNothing(InsumosExistentes) Then
                vTableListaInsumos = InsumosExistentes
            End If

            ' A zero yield is treated as 1, so the divisions below have a non-zero divisor.
            vQtdRendimentoReceita = IIf(vQtdRendimentoReceita = 0, 1, vQtdRendimentoReceita)

            vTableFictaTecnica = RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster, " &
                                                              "codigo_insumo, " &
                                                              "descricao_insumo, " &
                                                              "grupo_insumo, " &
                                                              "subgrupo_insumo, " &
                                                              "und_insumo, " &
                                                              "rendimento_bruto, " &
                                                              "valor_perda, " &
                                                              "rendimento_liquido, " &
                                                              "rendimento_receita, " &
                                                              "valor_custo, " &
                                                              "opcao_perda " &
                                                              " FROM gw_estoque_fichatecnica" &
                                                              " WHERE codigo_produtomaster = '" & vCodigoProdutoMaster & "'" &
                                                              " AND excluido=0 AND idloja='" & EscapaSql(idloja) & "'")

            If vTableFictaTecnica.Rows.Count > 0 Then

                For i As Integer = 0 To vTableFictaTecnica.Rows.Count - 1

                    ' Gross quantity is the produced quantity over the yield, times
                    ' rendimento_bruto. Example: 10 produced, yield 5 and bruto 2 give 4.
                    fCustoBruto = (vQtdBrutaProdutoProducao / vQtdRendimentoReceita) * vTableFictaTecnica.Rows(i).Item("rendimento_bruto")

                    ' opcao_perda 0 means valor_perda is a percentage of rendimento_bruto; any
                    ' other value means it is an amount per recipe. Example: valor_perda 10 with
                    ' bruto 2 gives 0.2 per recipe.
                    If vTableFictaTecnica.Rows(i).Item("opcao_perda") = 0 Then

                        fPerda = (vTableFictaTecnica.Rows(i).Item("valor_perda") * vTableFictaTecnica.Rows(i).Item("rendimento_bruto")) / 100

                    Else

                        fPerda = vTableFictaTecnica.Rows(i).Item("valor_perda")

                    End If

                    ' The loss per recipe is scaled the same way as the gross quantity. Continuing
                    ' the example, 10 / 5 * 0.2 = 0.4, so the net quantity is 4 - 0.4 = 3.6.
                    fPerda = (vQtdBrutaProdutoProducao / vQtdRendimentoReceita) * fPerda
                    fQtdLiq = fCustoBruto - fPerda
                    fUnidadeVenda = ""
                    fCustoBrutoFichaTecnica = 0

                    cadastroFichaTecnica.idLojaCadastro = idloja
                    ' Unit price comes from the ingredient's own cost record when one exists.
                    TabelaFichaTecnicaEstoque = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vTableFictaTecnica.Rows(i).Item("codigo_insumo"))

                    If Not IsNothing(TabelaFichaTecnicaEstoque) Then

                        fPrecoCusto = cadastroFichaTecnica.CalculaValorUnitario(TabelaFichaTecnicaEstoque.Rows(0).Item("custo"), TabelaFichaTecnicaEstoque.Rows(0).Item("fator_conversao"))
                        ' The unit price is rounded by FormataMoedaBrasil2CasasDecimais before
                        ' computing the cost, while the V. Unit. column keeps the unrounded value.
                        fCustoBrutoFichaTecnica = cadastroFichaTecnica.CalculaCustoBruto(FormataMoedaBrasil2CasasDecimais(fPrecoCusto), fCustoBruto)

                    Else

                        fPrecoCusto = 0

                        ' Fallback to the product table. The unit column is filled only on this
                        ' path, and a conversion factor of zero or less leaves both price and cost
                        ' at 0.
                        vTableEstoque = RealizaConecaoMysqlDataTable("select Preco_compra, fator_conversao, und_venda from gw_produto where excluido = 0 and idloja = '" & EscapaSql(idloja) & "' and codigo = '" & EscapaSql(vTableFictaTecnica.Rows(i).Item("codigo_insumo")) & "'")

                        If vTableEstoque.Rows.Count > 0 Then

                            fUnidadeVenda = vTableEstoque.Rows(0).Item("und_venda")

                            If vTableEstoque.Rows(0).Item("fator_conversao") > 0 Then

                                fPrecoCusto = (vTableEstoque.Rows(0).Item("Preco_compra") / vTableEstoque.Rows(0).Item("fator_conversao"))
                                fCustoBrutoFichaTecnica = cadastroFichaTecnica.CalculaCustoBruto(FormataMoedaBrasil2CasasDecimais(fPrecoCusto), fCustoBruto)

                            End If

                        End If

                    End If

                    ' Only the cost uses the rounded price; the grid row carries the raw price
                    ' next to the computed quantities.
                    vTableListaInsumos.Rows.Add(vTableFictaTecnica.Rows(i).Item("id"),
                                           vTableFictaTecnica.Rows(i).Item("codigo_produtomaster"),
                                           vTableFictaTecnica.Rows(i).Item("codigo_insumo"),
                                           vTableFictaTecnica.Rows(i).Item("descricao_insumo"),
                                           vTableFictaTecnica.Rows(i).Item("grupo_insumo"),
                                           vTableFictaTecnica.Rows(i).Item("subgrupo_insumo"),
                                           fPrecoCusto,
                                           fCustoBruto,
                                           fPerda,
                                           fQtdLiq,
                                           fUnidadeVenda,
                                           fCustoBrutoFichaTecnica)

                Next

            End If

            Return vTableListaInsumos

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Function PesquisaProduto() As Boolean

        Try

            Dim vTable As New DataTable
            Dim vTableFichaTecnica As New DataTable
            Dim vTableEstoque As New DataTable

            'Verificar se produto contém ficha técnica
            vTable = RealizaConecaoMysqlDataTable("SELECT und_venda, Descricao,dias_vencimento FROM gw_produto WHERE idloja='" & EscapaSql(_idLojaCadastro) & "' AND codigo='" & EscapaSql(_codigoProdutoProducao) & "' AND producao = 1 AND (producao = 1 OR nao_visualizar = 1) ORDER BY id DESC LIMIT 1")

            If vTable.Rows.Count > 0 Then

                'dias de validade
                If vTable.Rows(0).Item("dias_vencimento") <> "0" Then
                    _diasVencimento = vTable.Rows(0).Item("dias_vencimento")
                    Dim days As Double = vTable.Rows(0).Item("dias_vencimento")
                    Dim myDateTime As Date = _dataProducao
                    myDateTime = DateAdd(DateInterval.Day, days, myDateTime)
                    _dataVencimento = myDateTime
                Else
                    _diasVencimento = 0
                    _dataVencimento = Date.MinValue
                End If

                ' Only the newest active recipe row is read; it supplies the loss value, the loss
                ' unit and the yield.
                vTableFichaTecnica = RealizaConecaoMysqlDataTable("SELECT valor_perda, opcao_perda, und_insumo, rendimento_receita FROM gw_estoque_fichatecnica WHERE idloja='" & EscapaSql(_idLojaCadastro) &
                                                     "' AND codigo_produtomaster='" & EscapaSql(_codigoProdutoProducao) & "'  AND excluido = 0 ORDER BY id DESC LIMIT 1")

                If vTableFichaTecnica.Rows.Count > 0 Then

                    _descricaoProdutoProducao = vTable.Rows(0).Item("Descricao")
                    _TipoQtd = vTable.Rows(0).Item("Und_Venda")
                    _valorPerda = vTableFichaTecnica.Rows(0).Item("valor_perda")
                    ' opcao_perda 0 means the loss is a percentage, which is why the unit becomes
                    ' "%".
                    If vTableFichaTecnica.Rows(0).Item("opcao_perda") = 0 Then
                        _undPerca = "%"
                    Else
                        _undPerca = vTableFichaTecnica.Rows(0).Item("und_insumo")
                    End If
                    _rendimentoReceita = vTableFichaTecnica.Rows(0).Item("rendimento_receita")

                    vTableEstoque = RealizaConecaoMysqlDataTable("SELECT estoque_fator_venda_atual FROM gw_historico_estoque WHERE idloja='" & EscapaSql(_idLojaCadastro) &
                                                                "' AND codigo_produto='" & EscapaSql(_codigoProdutoProducao) &
                                                                "' AND setor_estoque = '" & EscapaSql(_descricaoSetorEstoqueEntrada) &
                                                                "' ORDER BY id DESC LIMIT 1")

                    If vTableEstoque.Rows.Count > 0 Then

                        ' Current stock is the newest history row of the product in the
                        ' destination sector, passed through FormataMoedaBrasil4CasasDecimais.
                        _qtdEstoqueAtual = FormataMoedaBrasil4CasasDecimais(vTableEstoque.Rows(0).Item("estoque_fator_venda_atual"))

                    Else

                        _qtdEstoqueAtual = 0

                    End If

                Else

                    Throw New ArgumentException("Produto Não contém Ficha Técnica.")

                End If

                Return True

            Else

                _descricaoProdutoProducao = ""
                _TipoQtd = ""
                _qtdEstoqueAtual = 0

                Return False

            End If

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function FinalizaProducao() As Boolean

        Try

            ' Posts stock movements for each unfinished product in the current production. For
            ' each product, every active recipe ingredient is posted as an exit from the origin
            ' sector, then the product is posted as an entry into the destination sector, and its
            ' validade is rewritten. Writes happen one at a time, so an exception stops the loop
            ' with the earlier movements already recorded. The finalizado flag is left for
            ' FinalizaProducaoCadastro.
            Dim vTableSelecionado As DataTable
            Dim vTableFichaTecnica As New DataTable

            Dim vCodigoProduto As Double
            Dim vQtdBruta As Double
            Dim vQtdLiq As Double
            Dim vDataBase As String = ""
            Dim vTableCalculoQtd As New DataTable


            vTableSelecionado = New DataTable

            If IsNothing(produto) Then

                produto = New cls_produto_venda

            End If
            'Carrega todos os produtos da produção
            vTableSelecionado = RealizaConecaoMysqlDataTable("select * from gw_estoque_producao where excluido=0 and finalizado = 0 and idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_producao = '" & _numeroProducao & "' order by id")

            ' Returns True even when no unfinished rows exist and nothing is posted.
            If vTableSelecionado.Rows.Count > 0 Then

                For i As Integer = 0 To vTableSelecionado.Rows.Count - 1

                    vCodigoProduto = vTableSelecionado.Rows(i).Item("codigo_produto")
                    vQtdBruta = vTableSelecionado.Rows(i).Item("qtd")
                    vQtdLiq = 0
                    ' data_base, the production date stored by Gravar, becomes the stock date of
                    ' every movement for this product.
                    vDataBase = vTableSelecionado.Rows(i).Item("data_base")

                    'pesquisa Insumo do Produto 
                    vTableFichaTecnica = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & EscapaSql(_idLojaCadastro) & "' and codigo_produtomaster='" & vCodigoProduto & "'")

                    If vTableFichaTecnica.Rows.Count > 0 Then

                        For x As Integer = 0 To vTableFichaTecnica.Rows.Count - 1

                            ' The ingredient quantity is read back from the line saved by
                            ' GravaInsumos rather than recomputed. An ingredient without a saved
                            ' line posts a zero exit.
                            vTableCalculoQtd = RealizaConecaoMysqlDataTable("select * from gw_estoque_producaoinsumos where idloja='" & EscapaSql(_idLojaCadastro) & "' and numero_producao = '" & _numeroProducao & "' and codigo_produto_principal='" & vCodigoProduto & "' and codigo_produto = '" & EscapaSql(vTableFichaTecnica.Rows(x).Item("codigo_insumo")) & "'")

                            If vTableCalculoQtd.Rows.Count > 0 Then

                                vQtdLiq = vTableCalculoQtd.Rows(0).Item("qtd")

                            Else

                                vQtdLiq = 0

                            End If

                            'Selecionar variáveis produto na tabela produto pelo código do produto pesquisado
                            produto.IdLojaCadastro = _idLojaCadastro
                            ' Loads the ingredient's product data. Its FatorProduto converts the
                            ' sale-unit quantity into purchase units below. A failed load aborts
                            ' with the ingredient code in the message.
                            If Not produto.CarregaVariaveisProdutoSelecionado(vTableFichaTecnica.Rows(x).Item("codigo_insumo"), "") Then
                                Throw New Exception("Não foi possível selecionar os dados do produto insumo,operação cancelada!" & vbCrLf & "Código: " & vTableFichaTecnica.Rows(x).Item("codigo_insumo"))
                            End If

                            'Alimentar cls_historico_estoque                        
                            historicoEstoque.Produto.CodigoProduto = vTableFichaTecnica.Rows(x).Item("codigo_insumo")
                            historicoEstoque.Produto.IdLojaCadastro = idloja
                            historicoEstoque.Produto.QtdUndVenda = vQtdLiq

                            'Qtd Total Compra Informada
                            If vQtdLiq > 0 Then
                                ' Example: 500 sale units with FatorProduto 1000 give 0.5 purchase
                                ' units. A quantity of zero or less posts 0.
                                historicoEstoque.Produto.QtdTotalCompraInformada = vQtdLiq / produto.FatorProduto
                            Else
                                historicoEstoque.Produto.QtdTotalCompraInformada = 0
                            End If

                            historicoEstoque.Produto.QtdTotalVendaInformada = vQtdLiq
                            ' Ingredients leave the origin sector; the product entry below goes to
                            ' the destination sector.
                            historicoEstoque.Produto.SetorEstoque = _descricaoSetorEstoqueSaida

                            historicoEstoque.Data.DataEstoque = vDataBase

                            historicoEstoque.DadosEstoque.NumeroReferencia = _numeroProducao
                            historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.SAIDA
                            historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.PRODUCAO_PRODUTO
                            historicoEstoque.DadosEstoque.SetorPerdaConsumo = ""
                            ' The description names the production number and the other sector, so
                            ' the history entry can be traced back to this production.
                            historicoEstoque.DadosEstoque.DescricaoOperacao = "Produção Saída Nº: " & _numeroProducao & " Estoque Destino: " & _descricaoSetorEstoqueEntrada & vbCrLf & " Data Operação: " & Date.Now & " Data Estoque: " & vDataBase

                            'Gravar no Historico estoque
                            Try

                                historicoEstoque.GravaProdutoEstoqueNovo()

                            Catch ex As Exception

                                Throw New Exception(ex.Message)

                            End Try

                        Next

                    End If

                    'Selecionar variáveis produto na tabela produto pelo código do produto pesquisado
                    produto.IdLojaCadastro = _idLojaCadastro
                    ' The product's own data is loaded after its ingredients, so FatorProduto
                    ' below belongs to the finished product.
                    If Not produto.CarregaVariaveisProdutoSelecionado(vCodigoProduto, "") Then
                        Throw New Exception("Não foi possível selecionar os dados do produto,operação cancelada!" & vbCrLf & "Código: " & vCodigoProduto)
                    End If

                    'Alimentar cls_historico_estoque                        
                    historicoEstoque.Produto.CodigoProduto = vCodigoProduto
                    historicoEstoque.Produto.IdLojaCadastro = idloja
                    historicoEstoque.Produto.QtdUndVenda = vQtdBruta
                    ' The product entry uses the saved product quantity. For example, 10 units
                    ' with FatorProduto 2 record 5 purchase units.
                    historicoEstoque.Produto.QtdTotalCompraInformada = vQtdBruta / produto.FatorProduto
                    historicoEstoque.Produto.QtdTotalVendaInformada = vQtdBruta
                    historicoEstoque.Produto.SetorEstoque = _descricaoSetorEstoqueEntrada

                    historicoEstoque.Data.DataEstoque = vDataBase

                    historicoEstoque.DadosEstoque.NumeroReferencia = _numeroProducao
                    historicoEstoque.DadosEstoque.OperadorEstoque = OperadorEstoque.ENTRADA
                    historicoEstoque.DadosEstoque.SetorOperacao = SetorOperacao.PRODUCAO_PRODUTO
                    historicoEstoque.DadosEstoque.SetorPerdaConsumo = ""
                    historicoEstoque.DadosEstoque.DescricaoOperacao = "Produção Entrada Nº: " & _numeroProducao & " Estoque Origem: " & _descricaoSetorEstoqueSaida & vbCrLf & " Data Operação: " & Date.Now & " Data Estoque: " & vDataBase

                    'Gravar no Historico estoque
                    Try

                        historicoEstoque.GravaProdutoEstoqueNovo()

                    Catch ex As Exception

                        Throw New Exception(ex.Message)

                    End Try

                    Dim tableFiltroProduto As New DataTable
                    ' Validity is recomputed from today's date, not from data_base, and overwrites
                    ' the value Gravar stored. A product whose dias_vencimento is "0" gets an
                    ' empty validade.
                    tableFiltroProduto = RealizaConecaoMysqlDataTable("SELECT dias_vencimento FROM gw_produto WHERE excluido = 0 and idloja='" & EscapaSql(_idLojaCadastro) & "' AND codigo='" & vCodigoProduto & "' AND producao = 1 AND (producao = 1 OR nao_visualizar = 1) ORDER BY id DESC LIMIT 1")
                    If tableFiltroProduto.Rows.Count > 0 Then
                        Dim vValidade As String
                        If tableFiltroProduto.Rows(0).Item("dias_vencimento") <> "0" Then
                            'Dias Vencimento
                            vValidade = DateAdd(DateInterval.Day, tableFiltroProduto.Rows(0).Item("dias_vencimento"), Date.Now.Date)
                        Else
                            vValidade = ""
                        End If
                        RealizaConecaoMysqlDataTable("update gw_estoque_producao set validade = '" & vValidade & "' where idloja = '" & EscapaSql(_idLojaCadastro) & "' and numero_producao = '" & _numeroProducao & "' and codigo_produto = '" & vCodigoProduto & "'")
                    End If
                    tableFiltroProduto = Nothing

                Next

            End If

            Return True

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInformacoesRelatorioProducao(ByVal vNumeroProducao As Double, Optional ByVal vTableProducoes As DataTable = Nothing) As DataTable

        Try

            ' Builds one summary row for each active product of a production: the cost of its
            ' ingredients for the produced quantity, and the product's own unit value. Passing
            ' vTableProducoes adds the rows to that table, so several productions can be collected
            ' into one.
            Dim vTableListaProducao As New DataTable
            Dim vTableListaFichaTecnica As New DataTable
            Dim vTableProdutoVenda As New DataTable
            Dim vCodigoProdutoProducao As Double
            Dim vValorCustoFichaTecnica As Double
            Dim vRendimentoReceita As Double
            Dim vFichaTecnicaTotalNova As Double
            Dim vTableResumoFichaTecnicaGrade As New DataTable
            Dim vTotal As Double

            vTableResumoFichaTecnicaGrade.Columns.Add("numero_producao", GetType(Double))
            vTableResumoFichaTecnicaGrade.Columns.Add("codigo_produto", GetType(Double))
            vTableResumoFichaTecnicaGrade.Columns.Add("nome_operador", GetType(String))
            vTableResumoFichaTecnicaGrade.Columns.Add("descricao_produto", GetType(String))
            vTableResumoFichaTecnicaGrade.Columns.Add("und", GetType(String))
            vTableResumoFichaTecnicaGrade.Columns.Add("preco_compra", GetType(Double))
            vTableResumoFichaTecnicaGrade.Columns.Add("TotalCusto", GetType(Double))
            vTableResumoFichaTecnicaGrade.Columns.Add("qtd", GetType(Double))

            If Not IsNothing(vTableProducoes) Then
                vTableResumoFichaTecnicaGrade = vTableProducoes
            End If

            vTableListaProducao = RealizaConecaoMysqlDataTable("SELECT numero_producao, codigo_produto, nome_operador, descricao_produto, und, qtd FROM gw_estoque_producao WHERE excluido = 0 AND  idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & vNumeroProducao & "'")

            If vTableListaProducao.Rows.Count > 0 Then

                For i As Integer = 0 To vTableListaProducao.Rows.Count - 1

                    vCodigoProdutoProducao = vTableListaProducao.Rows(i).Item("codigo_produto")
                    vTotal = 0

                    ' The inner join leaves out ingredients that have no active product row in
                    ' this store.
                    vTableListaFichaTecnica = RealizaConecaoMysqlDataTable("SELECT eft.codigo_insumo, eft.descricao_insumo, eft.und_insumo, eft.qtd, eft.valor_custo, " &
                                                                           " eft.und_vendainsumo, p.preco_compra, p.fator_conversao, p.valor_venda, eft.rendimento_bruto, eft.opcao_perda, eft.valor_perda, eft.rendimento_liquido, eft.rendimento_receita" &
                                                                           " FROM gw_estoque_fichatecnica AS eft" &
                                                                           " INNER JOIN gw_produto AS p ON (p.codigo = eft.codigo_insumo AND p.excluido = 0 AND p.idloja = '" & EscapaSql(_idLojaCadastro) & "')" &
                                                                           "  WHERE eft.excluido = 0 AND eft.idloja = '" & EscapaSql(_idLojaCadastro) & "' AND eft.codigo_produtomaster = '" & vCodigoProdutoProducao & "'")

                    If vTableListaFichaTecnica.Rows.Count > 0 Then

                        For o As Integer = 0 To vTableListaFichaTecnica.Rows.Count - 1

                            cadastroFichaTecnica.idLojaCadastro = idloja

                            vTableProdutoVenda = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vTableListaFichaTecnica.Rows(o).Item("codigo_insumo"))

                            If Not IsNothing(vTableProdutoVenda) Then

                                ' A cost record whose custo is DBNull falls back to the joined
                                ' purchase price, as does a missing record.
                                If Not IsDBNull(vTableProdutoVenda.Rows(0).Item("custo")) Then

                                    vValorCustoFichaTecnica = cadastroFichaTecnica.CalculaValorUnitario(vTableProdutoVenda.Rows(0).Item("custo"), vTableProdutoVenda.Rows(0).Item("fator_conversao"))

                                Else

                                    vValorCustoFichaTecnica = cadastroFichaTecnica.CalculaValorUnitario(vTableListaFichaTecnica.Rows(o).Item("preco_compra"), vTableListaFichaTecnica.Rows(o).Item("fator_conversao"))

                                End If

                            Else

                                vValorCustoFichaTecnica = cadastroFichaTecnica.CalculaValorUnitario(vTableListaFichaTecnica.Rows(o).Item("preco_compra"), vTableListaFichaTecnica.Rows(o).Item("fator_conversao"))

                            End If

                            vRendimentoReceita = IIf(vTableListaFichaTecnica.Rows(o).Item("rendimento_receita") = 0, 1, vTableListaFichaTecnica.Rows(o).Item("rendimento_receita"))
                            ' Same scaling as elsewhere: qtd 10, yield 5 and bruto 2 give 4 units.
                            ' The unit price is rounded to two decimals before costing, and vTotal
                            ' adds up all ingredients of this product.
                            vFichaTecnicaTotalNova = (vTableListaProducao.Rows(i).Item("qtd") / vRendimentoReceita) * vTableListaFichaTecnica.Rows(o).Item("rendimento_bruto")
                            vTotal += cadastroFichaTecnica.CalculaCustoBruto(FormataMoedaBrasil2CasasDecimais(vValorCustoFichaTecnica), vFichaTecnicaTotalNova)

                        Next

                    End If

                    vTableListaFichaTecnica = Nothing

                    Dim vValorUnitario As Double
                    vTableListaFichaTecnica = RealizaConecaoMysqlDataTable("SELECT preco_compra, valor_venda FROM gw_produto WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo = '" & vCodigoProdutoProducao & "'")

                    If vTableListaFichaTecnica.Rows.Count > 0 Then

                        ' Unit value of the finished product itself: its own cost record when
                        ' present, otherwise its preco_compra.
                        vTableProdutoVenda = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vCodigoProdutoProducao)

                        If Not IsNothing(vTableProdutoVenda) Then

                            vValorUnitario = cadastroFichaTecnica.CalculaValorUnitario(vTableProdutoVenda.Rows(0).Item("custo"), vTableProdutoVenda.Rows(0).Item("fator_conversao"))

                        Else

                            vValorUnitario = vTableListaFichaTecnica.Rows(0).Item("preco_compra")

                        End If

                    End If

                    vTableResumoFichaTecnicaGrade.Rows.Add(vTableListaProducao.Rows(i).Item("numero_producao"),
                                               vTableListaProducao.Rows(i).Item("codigo_produto"),
                                               vTableListaProducao.Rows(i).Item("nome_operador"),
                                               vTableListaProducao.Rows(i).Item("descricao_produto"),
                                               vTableListaProducao.Rows(i).Item("und"),
                                               vValorUnitario,
                                               vTotal,
                                               vTableListaProducao.Rows(i).Item("qtd"))

                Next

            End If

            vTableListaProducao = Nothing
            Return vTableResumoFichaTecnicaGrade

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInformacoesRelatorioProducaoDetalhe(ByVal vNumeroProducao As Double, ByVal vCodigoProdutoProducao As Double, Optional ByVal vTableProducaoProdutosInsumos As DataTable = Nothing) As DataTable

        Try

            ' Returns the ingredient breakdown of one product in a production: gross quantity,
            ' loss quantity, loss ratio, loss cost, net quantity and cost for each ingredient. It
            ' uses the recipe and the qtd saved on the product row. The inner join leaves out
            ' ingredients without an active product row.
            Dim vTableListaFichaTecnica As New DataTable
            Dim vTableProdutoVenda As New DataTable
            Dim vTableEstoque As New DataTable
            Dim vTableListaProdutoProducao As New DataTable
            Dim vTableListaInsumos As New DataTable
            Dim vFichaTecnicaTotalNova As Double
            Dim vPrecoCusto As Double
            Dim vFatorConversao As Double
            Dim vPrecoUnitario As Double
            Dim vCustoBruto As Double
            Dim vPerda As Double
            Dim vQtdPerda As Double
            Dim vQtdLiq As Double
            Dim vQtdProduto As Double
            Dim vRendimentoReceita As Double
            Dim vTotal As Double
            Dim vUnidadeVenda As String

            vTableListaInsumos = New DataTable
            vTableListaProdutoProducao = New DataTable
            vTableEstoque = New DataTable

            vTableListaInsumos.Columns.Add("codigo_insumo", GetType(Double))
            vTableListaInsumos.Columns.Add("descricao_insumo", GetType(String))
            vTableListaInsumos.Columns.Add("preco_compra", GetType(Double))
            vTableListaInsumos.Columns.Add("und_insumo", GetType(String))
            vTableListaInsumos.Columns.Add("Fator", GetType(Double))
            vTableListaInsumos.Columns.Add("und_vendainsumo", GetType(String))
            vTableListaInsumos.Columns.Add("qtd", GetType(Double))
            vTableListaInsumos.Columns.Add("Perda_Qtd", GetType(Double))
            vTableListaInsumos.Columns.Add("Perda_Perc", GetType(Double))
            vTableListaInsumos.Columns.Add("valor_perda", GetType(Double))
            vTableListaInsumos.Columns.Add("rendimento_liquido", GetType(Double))
            vTableListaInsumos.Columns.Add("valor_custo", GetType(Double))

            vTableListaFichaTecnica = RealizaConecaoMysqlDataTable("SELECT eft.id, " &
                                                                   "eft.codigo_produtomaster, " &
                                                                   "eft.codigo_insumo, " &
                                                                   "eft.descricao_insumo, " &
                                                                   "eft.grupo_insumo, " &
                                                                   "eft.subgrupo_insumo, " &
                                                                   "eft.und_insumo, " &
                                                                   "eft.rendimento_bruto, " &
                                                                   "eft.valor_perda, " &
                                                                   "eft.rendimento_liquido, " &
                                                                   "eft.rendimento_receita, " &
                                                                   "eft.valor_custo, " &
                                                                   "eft.opcao_perda, " &
                                                                   "eft.und_vendainsumo, " &
                                                                   "p.fator_conversao, " &
                                                                   "p.preco_compra " &
                                                                   "FROM gw_estoque_fichatecnica eft" &
                                                                   " INNER JOIN gw_produto as p ON (p.codigo = eft.codigo_insumo AND p.excluido = 0 AND p.idloja = '" & EscapaSql(_idLojaCadastro) & "')" &
                                                                   " WHERE eft.codigo_produtomaster = '" & vCodigoProdutoProducao & "'" &
                                                                   " AND eft.excluido = 0 AND eft.idloja='" & EscapaSql(_idLojaCadastro) & "'")

            If vTableListaFichaTecnica.Rows.Count > 0 Then

                For i As Integer = 0 To vTableListaFichaTecnica.Rows.Count - 1

                    vTableListaProdutoProducao = RealizaConecaoMysqlDataTable("SELECT qtd FROM gw_estoque_producao" &
                                                                           " WHERE excluido = 0" &
                                                                           " AND idloja = '" & EscapaSql(_idLojaCadastro) & "'" &
                                                                           " AND numero_producao = '" & vNumeroProducao & "'" &
                                                                           " AND codigo_produto = '" & vCodigoProdutoProducao & "'")

                    Dim vTableProdutoInsumoFicha As New DataTable
                    Dim vTabelaProdutoInsumo As New DataTable

                    ' Reads the first row, so the product must have an active row under this
                    ' production number.
                    vQtdProduto = vTableListaProdutoProducao.Rows(0).Item("qtd")

                    vRendimentoReceita = IIf(vTableListaFichaTecnica.Rows(i).Item("rendimento_receita") = 0, 1, vTableListaFichaTecnica.Rows(i).Item("rendimento_receita"))

                    vTableProdutoVenda = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vTableListaFichaTecnica.Rows(i).Item("codigo_insumo"))

                    If Not IsNothing(vTableProdutoVenda) Then

                        If Not IsDBNull(vTableProdutoVenda.Rows(0).Item("custo")) Then

                            vPrecoCusto = vTableProdutoVenda.Rows(0).Item("custo")
                            vFatorConversao = vTableProdutoVenda.Rows(0).Item("fator_conversao")
                            vPrecoUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vTableProdutoVenda.Rows(0).Item("custo"), vTableProdutoVenda.Rows(0).Item("fator_conversao")))

                        Else

                            vPrecoCusto = vTableListaFichaTecnica.Rows(i).Item("preco_compra")
                            vFatorConversao = vTableListaFichaTecnica.Rows(i).Item("fator_conversao")
                            vPrecoUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vTableListaFichaTecnica.Rows(i).Item("preco_compra"), vTableListaFichaTecnica.Rows(i).Item("fator_conversao")))

                        End If

                    Else

                        ' Without a cost record, the price comes from the first row returned by
                        ' cls_produto_venda.PesquisaProduto.
                        If IsNothing(produto) Then
                            produto = New cls_produto_venda
                        End If

                        'Selecionar variáveis produto na tabela produto pelo código do produto pesquisado
                        vTabelaProdutoInsumo = produto.PesquisaProduto(vTableListaFichaTecnica.Rows(i).Item("codigo_insumo"), False)

                        If vTabelaProdutoInsumo.Rows.Count > 0 Then

                            vPrecoCusto = vTabelaProdutoInsumo.Rows(0).Item("preco_compra")
                            vFatorConversao = vTabelaProdutoInsumo.Rows(0).Item("fator_conversao")
                            vPrecoUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vPrecoCusto, vFatorConversao))

                        End If

                    End If

                    ' Gross quantity: the produced quantity over the yield, times
                    ' rendimento_bruto.
                    vCustoBruto = (vQtdProduto / vRendimentoReceita) * vTableListaFichaTecnica.Rows(i).Item("rendimento_bruto")

                    ' opcao_perda 0 makes valor_perda a percentage of rendimento_bruto; any other
                    ' value makes it an amount per recipe.
                    If vTableListaFichaTecnica.Rows(i).Item("opcao_perda") = 0 Then

                        vPerda = (vTableListaFichaTecnica.Rows(i).Item("valor_perda") * vTableListaFichaTecnica.Rows(i).Item("rendimento_bruto")) / 100

                    Else

                        vPerda = vTableListaFichaTecnica.Rows(i).Item("valor_perda")

                    End If

                    ' The loss quantity is scaled like the gross quantity and then turned into
                    ' money. With gross 4, loss 0.4 and unit price 2.5, the loss cost is 1, the
                    ' net quantity 3.6 and the Perda_Perc ratio 0.4 / 4 = 0.1, a fraction rather
                    ' than a percentage.
                    vQtdPerda = (vQtdProduto / vRendimentoReceita) * vPerda

                    vPerda = vQtdPerda * vPrecoUnitario

                    vQtdLiq = vCustoBruto - vQtdPerda
                    ' A zero gross quantity gives a ratio of 0 instead of a division by zero.
                    vTotal = If(vCustoBruto = 0, 0, vQtdPerda / vCustoBruto)

                    cadastroFichaTecnica.idLojaCadastro = idloja
                    vFichaTecnicaTotalNova = cadastroFichaTecnica.CalculaCustoBruto(vPrecoUnitario, vCustoBruto)

                    vTableListaInsumos.Rows.Add(vTableListaFichaTecnica.Rows(i).Item("codigo_insumo"),
                                                vTableListaFichaTecnica.Rows(i).Item("descricao_insumo"),
                                                vPrecoCusto,
                                                vTableListaFichaTecnica.Rows(i).Item("und_insumo"),
                                                vFatorConversao,
                                                vTableListaFichaTecnica.Rows(i).Item("und_vendainsumo"),
                                                vCustoBruto,
                                                vQtdPerda,
                                                vTotal,
                                                vPerda,
                                                vQtdLiq,
                                                vFichaTecnicaTotalNova)
                Next

            End If

            vTableListaFichaTecnica = Nothing

            Return vTableListaInsumos

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function calculaValores() As Boolean

        Try

            Return True

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInformacoesRelatorioFinalizacaoDetalhes(ByVal numero_Producao As Double, ByVal codigoProduto As Double, ByVal setorOrigem As String, ByVal SetorDestino As String) As DataTable

        Try

            ' Returns the ingredient lines saved for one product of a production, filtered by
            ' destination sector, with quantities and costs recomputed from the current recipe.
            ' SomaQtdUtilizada and SomaCustos are running totals: each row carries the sum up to
            ' and including itself, so the last row holds the grand total. For example, costs 2
            ' and 3 give 2, then 5.
            Dim vTableEstoque As New DataTable
            Dim vTableListaFichaTecnica As New DataTable
            Dim vTableProdutoVenda As New DataTable
            Dim vTableProducaoInsumos As New DataTable
            Dim vCodigoProdutoPrincipal As Double
            Dim vCodigoProduto As Double
            Dim vDescricaoProduto As String
            Dim vValorUnitario As Double
            Dim vFichaTecnicaTotalNova As Double
            Dim vCustoFichaTecnicaNova As Double
            Dim vPrecoCusto As Double
            Dim vFatorConversao As Double
            Dim vTotal As Double
            Dim vSomaCustos As Double = 0
            Dim vSomaQtdUtilizadados As Double = 0
            Dim vSomaCustosHistorico As Double = 0
            Dim vTableFinalizacaoGrade As New DataTable
            Dim vUnidade As String
            Dim vPerda As Double
            Dim vQtdLiq As Double
            Dim vRendimentoFichaTecnica As Double
            Dim vSomaPerda As Double = 0
            Dim vRendimentoReceita As Double
            Dim vValorCusto As Double
            Dim vTable As New DataTable

            vTableEstoque = New DataTable
            vTableListaFichaTecnica = New DataTable
            vTableProdutoVenda = New DataTable
            vTableProducaoInsumos = New DataTable

            vTableFinalizacaoGrade.Columns.Add("setor_origem", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("codigo_produto_principal", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("codigo_produto", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("descricao_produto", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("preco_compra", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("fator_conversao", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("ValorUnitarioVenda", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("qtd", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaQtdUtilizada", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("Perda_Qtd", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("valor_perda", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("rendimento_liquido", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("und", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("Custo", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaCustos", GetType(Decimal))

            vTable = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_producao WHERE idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & numero_Producao & "' AND codigo_produto = '" & codigoProduto & "'")

            If vTable.Rows.Count > 0 Then

                ' Lines are matched on setor_destino, so SetorDestino must equal the description
                ' GravaInsumos stored.
                vTableProducaoInsumos = RealizaConecaoMysqlDataTable("select * from gw_estoque_producaoinsumos where idloja = '" & EscapaSql(_idLojaCadastro) & "' and codigo_produto_principal = '" & codigoProduto & "' and setor_destino = '" & EscapaSql(SetorDestino) & "' and numero_producao = '" & numero_Producao & "'")

                If vTableProducaoInsumos.Rows.Count > 0 Then

                    For i As Integer = 0 To vTableProducaoInsumos.Rows.Count - 1

                        vCodigoProdutoPrincipal = vTableProducaoInsumos.Rows(i).Item("codigo_produto_principal")
                        vCodigoProduto = vTableProducaoInsumos.Rows(i).Item("codigo_produto")
                        vDescricaoProduto = vTableProducaoInsumos.Rows(i).Item("descricao_produto")

                        'encontrar codigos vinculados a lista de insumos (gw_estoque_producaoinsumos) atraves da ficha técnica
                        vTableListaFichaTecnica = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & vCodigoProdutoPrincipal & "' AND codigo_insumo = '" & EscapaSql(vTableProducaoInsumos.Rows(i).Item("codigo_produto")) & "'")

                        If vTableListaFichaTecnica.Rows.Count > 0 Then

                            For b As Integer = 0 To vTableListaFichaTecnica.Rows.Count - 1


                                ' Selecionar variáveis produto na tabela produto pelo código do produto pesquisado

                                vTableProdutoVenda = RealizaConecaoMysqlDataTable("select id, codigo, fator_conversao, preco_compra from gw_produto where excluido = 0 and idloja = '" & EscapaSql(idloja) & "' and codigo = '" & EscapaSql(vTableProducaoInsumos.Rows(i).Item("codigo_produto")) & "'")

                                cadastroFichaTecnica.idLojaCadastro = idloja
                                ' On the fallback paths the first row of the product query is
                                ' read, so an ingredient without an active product row raises an
                                ' error there.
                                vTableEstoque = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vTableListaFichaTecnica.Rows(b).Item("codigo_insumo"))
                                If Not IsNothing(vTableEstoque) Then
                                    If Not IsDBNull(vTableEstoque.Rows(0).Item("custo")) Then
                                        vPrecoCusto = vTableEstoque.Rows(0).Item("custo")
                                        vFatorConversao = vTableEstoque.Rows(0).Item("fator_conversao")
                                        vValorUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vTableEstoque.Rows(0).Item("custo"), vTableEstoque.Rows(0).Item("fator_conversao")))
                                    Else
                                        vPrecoCusto = vTableProdutoVenda.Rows(0).Item("preco_compra")
                                        vFatorConversao = vTableProdutoVenda.Rows(0).Item("fator_conversao")
                                        vValorUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vTableProdutoVenda.Rows(0).Item("preco_compra"), vTableProdutoVenda.Rows(0).Item("fator_conversao")))
                                    End If
                                Else
                                    vPrecoCusto = vTableProdutoVenda.Rows(0).Item("preco_compra")
                                    vFatorConversao = vTableProdutoVenda.Rows(0).Item("fator_conversao")
                                    vValorUnitario = FormataMoedaBrasil2CasasDecimais(cadastroFichaTecnica.CalculaValorUnitario(vTableProdutoVenda.Rows(0).Item("preco_compra"), vTableProdutoVenda.Rows(0).Item("fator_conversao")))
                                End If

                                Dim vRendimento_receita As Double = IIf(vTableListaFichaTecnica.Rows(b).Item("rendimento_receita") = 0, 1, vTableListaFichaTecnica.Rows(b).Item("rendimento_receita"))


                                ' Quantities use the Qtd of the product row, not the quantity
                                ' saved in the ingredient line, so they follow the current recipe.
                                vFichaTecnicaTotalNova = (vTable.Rows(0).Item("Qtd") / vRendimento_receita) * vTableListaFichaTecnica.Rows(b).Item("rendimento_bruto")

                                'calculo perda
                                If vTableListaFichaTecnica.Rows(b).Item("opcao_perda") = 0 Then

                                    ' Per-recipe loss: a percentage of rendimento_bruto when
                                    ' opcao_perda is 0, otherwise valor_perda as an amount.
                                    vRendimentoFichaTecnica = (vTableListaFichaTecnica.Rows(b).Item("valor_perda") * vTableListaFichaTecnica.Rows(b).Item("rendimento_bruto")) / 100

                                Else

                                    vRendimentoFichaTecnica = vTableListaFichaTecnica.Rows(b).Item("valor_perda")

                                End If

                                vPerda = (vTable.Rows(0).Item("Qtd") / vRendimento_receita) * vRendimentoFichaTecnica

                                ' The loss cost is the loss quantity times the rounded unit price.
                                ' The net quantity is rounded to three decimals when it is added
                                ' to the row.
                                vCustoFichaTecnicaNova = vPerda * vValorUnitario
                                vQtdLiq = vFichaTecnicaTotalNova - vPerda

                                vSomaQtdUtilizadados += vFichaTecnicaTotalNova

                                vUnidade = vTableProducaoInsumos.Rows(i).Item("und")

                                vTotal = cadastroFichaTecnica.CalculaCustoBruto(vValorUnitario, vFichaTecnicaTotalNova)
                                vSomaCustos += vTotal

                                vTableFinalizacaoGrade.Rows.Add(setorOrigem,
                                                                           vCodigoProdutoPrincipal,
                                                                           vCodigoProduto,
                                                                           vDescricaoProduto,
                                                                           vPrecoCusto,
                                                                           vFatorConversao,
                                                                           vValorUnitario,
                                                                           vFichaTecnicaTotalNova,
                                                                           vSomaQtdUtilizadados,
                                                                           vPerda,
                                                                           vCustoFichaTecnicaNova,
                                                                           FormataMoedaBrasil3CasasDecimais(vQtdLiq),
                                                                           vUnidade,
                                                                           vTotal,
                                                                           vSomaCustos)


                            Next

                        End If


                    Next

                End If

                vTableProducaoInsumos = Nothing

            End If

            Return vTableFinalizacaoGrade

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    Public Function CarregaInformacoesRelatorioProducaoFinalizada(ByVal vNumeroProducao As Double) As DataTable

        Try

            ' Builds the finalization report of a production from the stock history, one row per
            ' product. Each row uses the newest history row of that product in the destination
            ' sector; products without one are left out. Stock before, after and informed come
            ' from that history row, and ingredient cost is recomputed from the recipe for the
            ' produced quantity. The Soma columns are running totals across products, so the last
            ' row holds the report totals.
            Dim vTableEstoque As New DataTable
            Dim vTableListaFichaTecnica As New DataTable
            Dim vTableProdutoVenda As New DataTable
            Dim vTableProducaoInsumos As New DataTable
            Dim vTableFinalizacao As New DataTable
            Dim vNumeroProducao_Finalizacao As String
            Dim vOperador_Finalizacao As DateTime
            Dim vSetorOrigem_Finalizacao As String
            Dim vCodigoProduto_Finalizacao As Double
            Dim vDescricaoProduto_Finalizacao As String
            Dim vValorCusto As Double
            Dim vFator_Finalizacao As Double
            Dim vPrecoCusto_Finalizacao As Double
            Dim vQtd As Double
            Dim vUnidade_Finalizacao As String
            Dim vTotalCompra As Double
            Dim vContador As Double = 0
            Dim vOperador_Analise As String
            Dim vOperador_Finalizador As String
            Dim vNome_Setor_Origem As String
            Dim vSetor_Origem As String
            Dim vSetor_Destino As String
            Dim vEstoqueAnterior As Double
            Dim vEstoqueAtual As Double
            Dim vQuantidadeInformado As Double
            Dim vUnidadeVenda As String
            Dim vTotal As Double
            Dim vDataHistorico As Date
            Dim vSomaValorEstoqueAnterior As Double = 0
            Dim vSomaValorEstoqueAtual As Double = 0
            Dim vSomaValorEstoqueInformado As Double = 0
            Dim vSomaValorDiferenca As Double = 0
            Dim vSomaTotal As Double = 0
            Dim vSomaEstoqueAnteriorHistorico As Double = 0
            Dim vSomaEstoqueAtualHistorico As Double = 0
            Dim vSomaEstoqueInfomadoHistorico As Double = 0
            Dim vSomaCustosHistorico As Double = 0
            Dim vSomaCustos As Double = 0
            Dim vTableInsumos As New DataTable
            Dim vTableFinalizacaoGrade As New DataTable
            Dim vRendimentoReceita As Double
            Dim vValorCustoInsumoComFicha As Double
            Dim vFatorCusto As Double
            Dim vFichaTecnicaTotalNova As Double
            Dim vValorUnitarioInsumoComFicha As Double

            vTableEstoque = New DataTable
            vTableListaFichaTecnica = New DataTable
            vTableProdutoVenda = New DataTable
            vTableProducaoInsumos = New DataTable
            vTableInsumos = New DataTable
            vNome_Setor_Origem = ""

            vTableFinalizacaoGrade.Columns.Add("numero_requisicao", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("datahora", GetType(DateTime))
            vTableFinalizacaoGrade.Columns.Add("nome_operador", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("setor_origem", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("codigo_produto", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("descricao_produto", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("preco_compra", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("fator_compra", GetType(Double))
            vTableFinalizacaoGrade.Columns.Add("ValorUnitarioVenda", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("estoque_fator_venda_anterior", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("estoque_fator_venda_atual", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("qtdinformada_fator_venda", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("Und_Venda", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("ValorEstoque", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("nome_operadorsolicitante", GetType(String))
            vTableFinalizacaoGrade.Columns.Add("data_base", GetType(DateTime))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoqueAnterior", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoqueAtual", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorDiferenca", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoque", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(Decimal))
            vTableFinalizacaoGrade.Columns.Add("SomaCusto", GetType(Decimal))

            ' GROUP BY codigo_produto keeps one row per product. Qtd, operator and sectors come
            ' from the row MySQL picks for each group, and the sectors and operator are read from
            ' the first group only.
            vTableProducaoInsumos = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_producao WHERE excluido=0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND numero_producao = '" & vNumeroProducao & "' GROUP BY codigo_produto")

            If vTableProducaoInsumos.Rows.Count > 0 Then

                vNumeroProducao_Finalizacao = vTableProducaoInsumos.Rows(0).Item("numero_producao")
                ' Both the datahora column and the data_base column carry the time the report is
                ' built, not a stored production time.
                vOperador_Finalizacao = DateTime.Now
                vOperador_Analise = vTableProducaoInsumos.Rows(0).Item("nome_operador")
                vSetor_Origem = vTableProducaoInsumos.Rows(0).Item("setor_origem")
                vSetor_Destino = vTableProducaoInsumos.Rows(0).Item("setor_destino")

                ' An uninitialised String compares equal to "" in Visual Basic, so the finaliser
                ' name is taken from the first product row.
                If vOperador_Finalizador = "" Then
                    vOperador_Finalizador = vTableProducaoInsumos.Rows(0).Item("nome_operador")
                End If

                vDataHistorico = DateTime.Now

                vNome_Setor_Origem = "Estoque Entrada: " & UCase(vSetor_Destino)

                For vContador = 0 To vTableProducaoInsumos.Rows.Count - 1

                    vTableEstoque = RealizaConecaoMysqlDataTable("select * from gw_historico_estoque where idloja = '" & EscapaSql(_idLojaCadastro) & "' and codigo_produto = '" & EscapaSql(vTableProducaoInsumos.Rows(vContador).Item("codigo_produto")) & "' and setor_estoque = '" & EscapaSql(vSetor_Destino) & "' order by id desc limit 1")

                    If vTableEstoque.Rows.Count > 0 Then

                        vCodigoProduto_Finalizacao = vTableProducaoInsumos.Rows(vContador).Item("codigo_produto")
                        vDescricaoProduto_Finalizacao = vTableProducaoInsumos.Rows(vContador).Item("descricao_produto")
                        vPrecoCusto_Finalizacao = vTableEstoque.Rows(0).Item("Preco_compra")
                        vFator_Finalizacao = vTableEstoque.Rows(0).Item("fator_compra")
                        ' Unit cost is the history price over fator_compra, and ValorEstoque is
                        ' that unit cost times the informed quantity. Example: price 20, fator 4
                        ' and informed 3 give 5 per unit and 15 in total.
                        vValorCusto = vTableEstoque.Rows(0).Item("Preco_compra") / vTableEstoque.Rows(0).Item("fator_compra")
                        vEstoqueAnterior = vTableEstoque.Rows(0).Item("estoque_fator_venda_anterior")
                        vEstoqueAtual = vTableEstoque.Rows(0).Item("estoque_fator_venda_atual")
                        vQuantidadeInformado = vTableEstoque.Rows(0).Item("qtdinformada_fator_venda")
                        vUnidadeVenda = vTableEstoque.Rows(0).Item("Und_Venda")

                        vTotal = vValorCusto * vQuantidadeInformado

                        ' These sums multiply the quantity, rounded to two decimals, by the full
                        ' purchase price rather than by the unit cost.
                        vSomaValorEstoqueAnterior += FormataMoedaBrasil2CasasDecimais(vTableEstoque.Rows(0).Item("estoque_fator_venda_anterior")) * vTableEstoque.Rows(0).Item("preco_compra")
                        vSomaValorEstoqueInformado += FormataMoedaBrasil2CasasDecimais(vTableEstoque.Rows(0).Item("qtdinformada_fator_venda")) * vTableEstoque.Rows(0).Item("preco_compra")
                        vSomaValorEstoqueAtual += FormataMoedaBrasil2CasasDecimais(vTableEstoque.Rows(0).Item("estoque_fator_venda_atual")) * vTableEstoque.Rows(0).Item("preco_compra")

                        vSomaTotal += vTotal
                        vSomaEstoqueAnteriorHistorico += vEstoqueAnterior
                        vSomaEstoqueAtualHistorico += vEstoqueAtual
                        vSomaEstoqueInfomadoHistorico += vQuantidadeInformado

                        vTableInsumos = RealizaConecaoMysqlDataTable("SELECT eft.codigo_insumo, eft.rendimento_receita, eft.rendimento_bruto, p.preco_compra, fator_conversao FROM gw_estoque_fichatecnica as eft INNER JOIN gw_produto as p ON(p.codigo = eft.codigo_insumo AND p.excluido = 0 AND p.idloja = '" & EscapaSql(_idLojaCadastro) & "') WHERE eft.excluido = 0 AND eft.idloja = '" & EscapaSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & EscapaSql(vTableProducaoInsumos.Rows(vContador).Item("codigo_produto")) & "'")

                        If vTableInsumos.Rows.Count > 0 Then

                            For b As Integer = 0 To vTableInsumos.Rows.Count - 1

                                cadastroFichaTecnica.idLojaCadastro = idloja

                                ' Uses the ingredient's cost record when present. A DBNull custo
                                ' falls back to the price and factor of the product's history row
                                ' read above.
                                vTableListaFichaTecnica = cadastroFichaTecnica.CarregaValorCustoInsumoComFicha(vTableInsumos.Rows(b).Item("codigo_insumo"))

                                If Not IsNothing(vTableListaFichaTecnica) Then

                                    If Not IsDBNull(vTableListaFichaTecnica.Rows(0).Item("custo")) Then

                                        vValorCustoInsumoComFicha = vTableListaFichaTecnica.Rows(0).Item("custo")
                                        vFatorCusto = vTableListaFichaTecnica.Rows(0).Item("fator_conversao")
                                        vValorUnitarioInsumoComFicha = (vTableListaFichaTecnica.Rows(0).Item("custo") / vTableListaFichaTecnica.Rows(0).Item("fator_conversao"))
                                        vValorUnitarioInsumoComFicha = cadastroFichaTecnica.CalculaValorUnitario(vTableListaFichaTecnica.Rows(0).Item("custo"), vTableListaFichaTecnica.Rows(0).Item("fator_conversao"))

                                    Else

                                        vValorCustoInsumoComFicha = vTableEstoque.Rows(0).Item("Preco_compra")
                                        vFatorCusto = vTableEstoque.Rows(0).Item("fator_compra")
                                        vValorUnitarioInsumoComFicha = (vTableEstoque.Rows(0).Item("Preco_compra") / vTableEstoque.Rows(0).Item("fator_compra"))

                                    End If

                                Else

                                    vValorCustoInsumoComFicha = vTableInsumos.Rows(b).Item("Preco_compra")
                                    vFatorCusto = vTableInsumos.Rows(b).Item("fator_conversao")
                                    vValorUnitarioInsumoComFicha = (vTableInsumos.Rows(0).Item("Preco_compra") / vTableInsumos.Rows(b).Item("fator_conversao"))
                                    vValorUnitarioInsumoComFicha = cadastroFichaTecnica.CalculaValorUnitario(vTableInsumos.Rows(b).Item("preco_compra"), vTableInsumos.Rows(b).Item("fator_conversao"))

                                End If

                                ' A zero yield is treated as 1, as in the other calculations.
                                vRendimentoReceita = IIf(vTableInsumos.Rows(b).Item("rendimento_receita") = 0, 1, vTableInsumos.Rows(b).Item("rendimento_receita"))

                                vFichaTecnicaTotalNova = (vTableProducaoInsumos.Rows(vContador).Item("Qtd") / vRendimentoReceita) * vTableInsumos.Rows(b).Item("rendimento_bruto")
                                ' Accumulates ingredient cost across all products of the report.
                                ' With Qtd 10, yield 5 and bruto 2, each ingredient contributes 4
                                ' units at its rounded unit price.
                                vSomaCustos += cadastroFichaTecnica.CalculaCustoBruto(FormataMoedaBrasil2CasasDecimais(vValorUnitarioInsumoComFicha), vFichaTecnicaTotalNova)

                            Next

                        End If

                        vTableFinalizacaoGrade.Rows.Add(vNumeroProducao_Finalizacao,
                                           vOperador_Finalizacao,
                                           vOperador_Analise,
                                           vSetor_Origem,
                                           vCodigoProduto_Finalizacao,
                                           vDescricaoProduto_Finalizacao,
                                           vPrecoCusto_Finalizacao,
                                           vFator_Finalizacao,
                                           vValorCusto,
                                           vEstoqueAnterior,
                                           vEstoqueAtual,
                                           vQuantidadeInformado,
                                           vUnidadeVenda,
                                           vTotal,
                                           vOperador_Finalizador,
                                           vDataHistorico,
                                           vSomaValorEstoqueAnterior,
                                           vSomaValorEstoqueAtual,
                                           vSomaValorEstoqueInformado,
                                           vSomaTotal,
                                           vSomaEstoqueAnteriorHistorico,
                                           vSomaEstoqueAtualHistorico,
                                           vSomaEstoqueInfomadoHistorico,
                                           vSomaCustos)

                    End If

                Next

                vTableEstoque = Nothing

            End If

            Return vTableFinalizacaoGrade

        Catch ex As Exception

            Throw New ArgumentException(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Escapes a value for embedding between single quotes in the SQL strings built here. Nothing
    ''' and DBNull become an empty string; anything else goes through CStr and then
    ''' MySqlHelper.EscapeString, which escapes quotes, backslashes and other special characters.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

End Class
