''' <summary>
''' Builds a stock tracking report as a DataTable with one row per product in the stock position at
''' the final date. Each row holds the opening stock, one column per sector and operation movement,
''' the expected balance, the actual balance, their difference, the stock value and the inventoried
''' quantity. The properties hold the filters (store, sector, unit, date range), and
''' CarregaInformacoes copies them into the shared historico object before it runs its queries. That
''' single historico instance carries inputs and results between calls, so the order of calls inside
''' the product loop matters. Columns are added the first time a movement type appears, so rows
''' written earlier hold DBNull in columns created later.
''' </summary>
Public Class cls_estoque_rastreamento

    ''' <summary>
    ''' Shared query object whose Produto, Data and Inventario members carry filter values into
    ''' calls and results back out of them.
    ''' </summary>
    Dim historico As New cls_historico_estoque
    Dim produto As New cls_produto_venda
    Dim fichaKasrdex As New cls_estoque_ficha_kardex
    Dim compras As New cls_entrada_nota
    Dim inventario As New cls_inventario

    Dim _idLojaCadastro As String
    Dim _setorEstoque As String
    ''' <summary>
    ''' Chooses sale units or purchase units for every label and quantity read; any value other than
    ''' VENDA selects the purchase columns.
    ''' </summary>
    Dim _unidadeProduto As UnidadeProduto
    ''' <summary>
    ''' Dates are kept as strings and parsed with CDate when used, so an unparseable value throws
    ''' and reaches the caller through the Catch below.
    ''' </summary>
    Dim _dataInicial As String
    Dim _dataFinal As String
    Dim _relatorioFormato As Double
    Dim _ocorrencia As String

    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property
    Public Property RelatorioFormato() As Double
        Get
            Return _relatorioFormato
        End Get
        Set(ByVal value As Double)
            _relatorioFormato = value
        End Set
    End Property
    Public Property DataFinal() As String
        Get
            Return _dataFinal
        End Get
        Set(ByVal value As String)
            _dataFinal = value
        End Set
    End Property
    Public Property DataInicial() As String
        Get
            Return _dataInicial
        End Get
        Set(ByVal value As String)
            _dataInicial = value
        End Set
    End Property
    Public Property UnidadeProduto() As UnidadeProduto
        Get
            Return _unidadeProduto
        End Get
        Set(ByVal value As UnidadeProduto)
            _unidadeProduto = value
        End Set
    End Property
    Public Property SetorEstoque() As String
        Get
            Return _setorEstoque
        End Get
        Set(ByVal value As String)
            _setorEstoque = value
        End Set
    End Property
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As String)
            _idLojaCadastro = value
        End Set
    End Property


    ''' <summary>
    ''' utilitarios only drives the progress bar; agruparRelatorio is passed unchanged to the
    ''' per-product period query.
    ''' </summary>
    Public Function CarregaInformacoes(ByVal utilitarios As cls_utilitarios, ByVal agruparRelatorio As Boolean) As DataTable
        Try

            Dim estoqueAtual As Double
            Dim estoqueFinal As Double
            Dim estoqueTemp As Double
            Dim tabela As DataTable
            Dim tabela2 As DataTable
            Dim operacao As String
            Dim setor As String
            Dim existeProduto As Boolean
            Dim difEstoque As Double
            Dim qtdMovimentacao As Double
            Dim estoqueInt As Double
            Dim esperadoInt As Double
            Dim unidadeStr As String
            Dim vt As Double
            Dim tabelat As DataTable
            Dim qtdTotal As Double
            Dim totalSaidas As Double
            Dim totalEntradas As Double

            estoqueAtual = 0
            estoqueTemp = 0
            setor = ""
            operacao = ""
            tabela = New DataTable
            tabela2 = New DataTable
            tabelat = New DataTable
            existeProduto = False

            ' Fixed leading columns; the movement and summary columns are appended later, so their
            ' positions depend on the order in which data is met.
            tabela2.Columns.Add("Código", GetType(Double))
            tabela2.Columns.Add("Produto", GetType(String))
            tabela2.Columns.Add("Und", GetType(String))
            tabela2.Columns.Add("Grupo", GetType(String))
            tabela2.Columns.Add("SubGrupo", GetType(String))
            tabela2.Columns.Add("Estoque Inicial", GetType(Double))

            estoqueInt = 0
            totalEntradas = 0
            totalSaidas = 0
            esperadoInt = 0
            estoqueFinal = 0
            vt = 0
            qtdMovimentacao = 0
            unidadeStr = ""
            qtdTotal = 0

            ' Reports step 1 of 2 before the position query, because the product count is not
            ' known until that query returns.
            utilitarios.BarraProgressoEditaValor(2, 1, "Selecionando produtos...")

            historico.Produto.IdLojaCadastro = _idLojaCadastro
            historico.Produto.SetorEstoque = _setorEstoque
            ' The product list is the stock position as of the final date, converted from the
            ' string property.
            historico.Data.DataEstoque = CDate(_dataFinal)

            tabela = historico.ObterPosicaoEstoqueGeral

            For f As Integer = 0 To tabela.Rows.Count - 1

                utilitarios.BarraProgressoEditaValor(tabela.Rows.Count, f + 1, "Processando produtos...")

                ' Totals are reset for each product so that movements never carry over between
                ' rows.
                totalEntradas = 0
                totalSaidas = 0
                esperadoInt = 0

                If _unidadeProduto = UnidadeProduto.VENDA Then
                    unidadeStr = tabela.Rows(f).Item("und_venda")
                Else
                    unidadeStr = tabela.Rows(f).Item("und_compra")
                End If

                ' Appends the product's row; all later writes use tabela2.Rows(Count - 1), so they
                ' rely on this row staying last. Estoque Inicial starts as
                ' estoque_fator_venda_atual and is overwritten below once the opening quantity is
                ' fetched.
                tabela2.Rows.Add(tabela.Rows(f).Item("codigo_produto"), tabela.Rows(f).Item("descricao"), unidadeStr, tabela.Rows(f).Item("grupo"), tabela.Rows(f).Item("subgrupo"), tabela.Rows(f).Item("estoque_fator_venda_atual"))

                ' CodigoProduto must be set before the period query, because historico reads the
                ' product from its own state.
                historico.Produto.CodigoProduto = tabela.Rows(f).Item("codigo_produto")
                tabelat = historico.CarregaInformacoesPeriodoRastreamento(_dataInicial, _dataFinal, False, agruparRelatorio)

                For j As Integer = 0 To tabelat.Rows.Count - 1

                    'Verifico se já foi add a coluna 
                    existeProduto = False
                    For h As Integer = 0 To tabela2.Columns.Count - 1
                        ' The column key is setor_operacao followed by operador in parentheses,
                        ' compared after RemoveAcentos on both sides. For example, sector VENDA
                        ' with operator SAIDA maps to column VENDA(SAIDA).
                        If RemoveAcentos(tabela2.Columns(h).ToString) = RemoveAcentos(tabelat.Rows(j).Item("setor_operacao").ToString + "(" + tabelat.Rows(j).Item("operador").ToString + ")") Then
                            existeProduto = True
                            Exit For
                        End If
                    Next

                    If existeProduto = False Then
                        tabela2.Columns.Add(RemoveAcentos(tabelat.Rows(j).Item("setor_operacao").ToString + "(" + tabelat.Rows(j).Item("operador").ToString + ")"), GetType(Double))
                    End If

                    If _unidadeProduto = UnidadeProduto.VENDA Then
                        qtdTotal = tabelat.Rows(j).Item("qtdinformada_fator_venda")
                    Else
                        qtdTotal = tabelat.Rows(j).Item("qtdinformada_fator_compra")
                    End If

                    ' The cell is assigned rather than summed. If two period rows map to the same
                    ' column, the cell keeps the last quantity while the totals below still add
                    ' both.
                    tabela2.Rows(tabela2.Rows.Count - 1)(RemoveAcentos(tabelat.Rows(j).Item("setor_operacao").ToString + "(" + tabelat.Rows(j).Item("operador").ToString + ")")) = qtdTotal

                    ' Only an operador of exactly ENTRADA counts as inbound; any other text,
                    ' including an empty one, is added to the outbound total.
                    If tabelat.Rows(j).Item("operador").ToString = "ENTRADA" Then
                        totalEntradas = totalEntradas + qtdTotal
                    Else
                        totalSaidas = totalSaidas + qtdTotal
                    End If

                Next

                ' Opening stock is the quantity at the day before the start date; a start of 10/03
                ' queries 09/03. The store id is passed through CDbl, so it must be numeric.
                Call historico.ObterQtdProdutoNovo(tabela.Rows(f).Item("codigo_produto"), CDate(_dataInicial).AddDays(-1), _setorEstoque, CDbl(historico.Produto.IdLojaCadastro))

                If _unidadeProduto = UnidadeProduto.VENDA Then
                    estoqueInt = historico.Produto.QtdUndVenda
                    'Adiciona coluna
                    tabela2.Rows(tabela2.Rows.Count - 1).Item("Estoque Inicial") = historico.Produto.QtdUndVenda
                Else
                    estoqueInt = historico.Produto.QtdUndCompra
                    'Adiciona coluna
                    tabela2.Rows(tabela2.Rows.Count - 1).Item("Estoque Inicial") = historico.Produto.QtdUndCompra
                End If


                ' Expected balance is opening plus entries minus exits. For example, opening 10,
                ' entries 5 and exits 3 give 12; a negative opening is treated the same way.
                If estoqueInt >= 0 Then
                    esperadoInt = estoqueInt + totalEntradas - totalSaidas
                Else
                    esperadoInt = estoqueInt + totalEntradas - totalSaidas
                End If

                'Adiciona coluna
                existeProduto = False
                ' ESPERADO is created on the first product only. The scan still runs on every
                ' product to find the existing column.
                For h As Integer = 0 To tabela2.Columns.Count - 1
                    If RemoveAcentos(tabela2.Columns(h).ToString) = "ESPERADO" Then
                        existeProduto = True
                        Exit For
                    End If
                Next

                If existeProduto = False Then
                    tabela2.Columns.Add("ESPERADO", GetType(Double))
                End If
                tabela2.Rows(tabela2.Rows.Count - 1).Item("ESPERADO") = esperadoInt

                ' Refreshes historico.Produto with the quantities at the final date, passing the
                ' date string as given.
                Call historico.ObterQtdProdutoNovo(tabela.Rows(f).Item("codigo_produto"), _dataFinal, _setorEstoque, CDbl(historico.Produto.IdLojaCadastro))

                If _unidadeProduto = UnidadeProduto.VENDA Then
                    estoqueFinal = historico.Produto.QtdUndVenda
                Else
                    estoqueFinal = historico.Produto.QtdUndCompra
                End If

                If esperadoInt >= 0 Then
                    vt = esperadoInt - estoqueFinal
                Else
                    If estoqueFinal >= 0 Then
                        vt = esperadoInt + estoqueFinal
                    Else
                        vt = esperadoInt - estoqueFinal
                    End If
                End If

                ' Positive means more stock than the movements explain. For example, actual 11
                ' against expected 12 gives -1.
                difEstoque = estoqueFinal - esperadoInt

                'Adiciona coluna
                existeProduto = False
                For h As Integer = 0 To tabela2.Columns.Count - 1
                    If RemoveAcentos(tabela2.Columns(h).ToString) = "ESTOQUE ATUAL" Then
                        existeProduto = True
                        Exit For
                    End If
                Next

                If existeProduto = False Then
                    tabela2.Columns.Add("ESTOQUE ATUAL", GetType(Double))
                End If
                tabela2.Rows(tabela2.Rows.Count - 1).Item("ESTOQUE ATUAL") = estoqueFinal

                'Adiciona coluna
                existeProduto = False
                For h As Integer = 0 To tabela2.Columns.Count - 1
                    If RemoveAcentos(tabela2.Columns(h).ToString) = "DIF. ESTOQUE" Then
                        existeProduto = True
                        Exit For
                    End If
                Next

                If existeProduto = False Then
                    tabela2.Columns.Add("DIF. ESTOQUE", GetType(Double))
                End If
                ' The formatted result goes into a Double column, so it must convert to Double or
                ' the assignment throws.
                tabela2.Rows(tabela2.Rows.Count - 1).Item("DIF. ESTOQUE") = FormataMoedaBrasil4CasasDecimais(difEstoque)

                'Adiciona coluna
                existeProduto = False
                For h As Integer = 0 To tabela2.Columns.Count - 1
                    If RemoveAcentos(tabela2.Columns(h).ToString) = "VALOR ESTOQUE" Then
                        existeProduto = True
                        Exit For
                    End If
                Next

                If existeProduto = False Then
                    tabela2.Columns.Add(("VALOR ESTOQUE"), GetType(Double))
                End If
                ' ValorEstoque is read after the final-date ObterQtdProdutoNovo call, which is the
                ' last call that refreshes historico.Produto before this line.
                tabela2.Rows(tabela2.Rows.Count - 1).Item("VALOR ESTOQUE") = historico.Produto.ValorEstoque

                ' The result is not returned; it is read from historico.Inventario just below.
                historico.ObterQtdInventarioProduto(_dataInicial, _dataFinal)

                'Adiciona coluna
                existeProduto = False
                For h As Integer = 0 To tabela2.Columns.Count - 1
                    If RemoveAcentos(tabela2.Columns(h).ToString) = "QTD INVENTARIO" Then
                        existeProduto = True
                        Exit For
                    End If
                Next

                If existeProduto = False Then
                    tabela2.Columns.Add(("QTD INVENTARIO"), GetType(Double))
                End If
                tabela2.Rows(tabela2.Rows.Count - 1).Item("QTD INVENTARIO") = historico.Inventario.QtdInventarioRealizado


            Next

            ' If the position query returns no rows, the result has only the six fixed columns and
            ' no rows.
            Return tabela2

        Catch ex As Exception
            ' Only the message is kept; the original exception type and stack trace do not reach
            ' the caller.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
