' Fills a month-by-month results statement held in a DataTable. The line layout comes from
' CriaEstruturaDre. Sales, stock-based merchandise cost, discounts, cash differences, courtesies
' and chart-of-accounts totals are poured into the lines whose Mês and Descrição text match, and
' the subtotals are then derived from those lines in a fixed top-to-bottom order. Inputs come from
' class fields (_mesInicial, _mesFinal, _anoDre, _idLojaCadastro, _contasCompensadas,
' _ignorarEstoque) and from helper objects such as vendasProduto, estoque, compras, conciliacao,
' dreConfig and financeiro; because the same objects are reused between sections, their properties
' are set just before each load call. Each subtotal reads lines filled earlier, so moving a
' section changes the figures. When the months differ, Total rows are appended, and the % column
' is then filled as fractions of gross revenue or of a parent line; product problems are collected
' as text in _ocorrenciaDre.
Partial Public Class cls_rpt_financeiro_dre

    ''' <summary>
    ''' GeraDre returns the finished statement table, and utilitarios is used only to report
    ''' progress. Any exception raised inside is caught and rethrown as a new Exception that holds
    ''' only the original message. Callers therefore see neither the original exception type nor its
    ''' stack trace, and must match on message text if they need to tell failures apart.
    ''' </summary>
    Public Function GeraDre(utilitarios As cls_utilitarios) As DataTable

        Try

            ' dataInicial and dataFinal bound every load call below. They always cover whole
            ' months, from day 1 of _mesInicial to the last day of _mesFinal, and both take their
            ' year from the single field _anoDre, so the range never spans two years.
            Dim dataInicial As Date
            Dim dataFinal As Date

            Dim msg As String
            Dim planoAux As String
            Dim valorTotal As Double
            ' ordemPlano is the Contador given to the first row of a newly seen account sub-line.
            ' Each section sets it to its base plus 0.001 and raises it by 0.001 after every new
            ' account, so base 11 yields 11.001, 11.002, 11.003 for three distinct accounts.
            Dim ordemPlano As Double
            ' percentualPlano is set once to 0 and never changed. Account sub-lines are therefore
            ' inserted with a % of 0 until the percentage pass near the end overwrites the figure.
            Dim percentualPlano As Double
            ' DreTable is the result; auxTable is reused for every source result in turn (sales
            ' rows, discount rows, configuration rows), so each section reloads it before reading
            ' it.
            Dim DreTable As DataTable
            Dim auxTable As DataTable
            ' jack is a found flag for the search loops. In the account sub-line blocks it decides
            ' whether a matching row's Contador is reused or a fresh ordemPlano is taken.
            Dim jack As Boolean
            ' valorContaMesAtual and valorContaMesAnterior are denominators in the percentage
            ' pass. The first holds a section's monthly total, used for that section's account
            ' sub-lines; the second holds the month's total deductions, used for the deduction
            ' components.
            Dim valorContaMesAtual As Double
            Dim valorContaMesAnterior As Double
            ' valorReceitaBruta is the base for most percentages. It holds the month's gross
            ' revenue, or the sum of the gross revenue Total rows while a Total row is being
            ' handled.
            Dim valorReceitaBruta As Double
            Dim valorReceitaLiquida As Double
            Dim valorDespesasOperacionais As Double
            Dim valorMargemContribuicao As Double
            Dim valorSomaTotal As Double
            Dim valorAuxiliar As Double
            Dim percentualVendas As Double
            Dim percentualServico As Double
            Dim percentualMercadorias As Double
            Dim percentualComissao As Double
            Dim percentualCortesia As Double
            Dim percentualDesconto As Double
            Dim percentualImpostos As Double
            Dim percentualCreditoImpostos As Double
            Dim percentualTaxas As Double
            Dim percentualDespesasAdms As Double
            Dim percentualDespesasVariaves As Double
            Dim percentualMargemContribuicao As Double
            Dim percentualCustoFixo As Double
            Dim percentualReceitaOperacionalBruta As Double
            Dim percentualReceitaOperacionalLiquida As Double
            Dim percentualCustoMercadoria As Double
            Dim percentualResultadoOperacional As Double
            Dim percentualDespesasOperacionais As Double
            Dim percentualIRCSSL As Double
            Dim percentualCreditoIRCSSL As Double
            Dim percentualLucroLiquidoAntesDasParticipacoes As Double
            Dim percentualDistribuicaoLucros As Double
            Dim percentualResultadoLiquido As Double
            Dim percentualResultadoFinanceiro As Double
            Dim percentualVendaAtivo As Double
            Dim percentualCustoVendaAtivo As Double
            Dim percentualInvestimento As Double
            Dim percentualAplicacao As Double
            Dim valorAuxiliar1 As Double
            Dim valorAuxiliar2 As Double
            Dim valorAuxiliar3 As Double
            Dim valorAuxiliar4 As Double
            Dim valorAuxiliar5 As Double
            Dim valorAuxiliar6 As Double
            Dim valorAuxiliar7 As Double
            Dim valorAuxiliar8 As Double
            Dim valorAuxiliar9 As Double
            ' These hold the column name (plano1 to plano4) in the grouped finance rows whose
            ' value becomes the label of a section's account sub-lines. An empty name turns the
            ' breakdown off for that section, leaving only the section line itself.
            Dim PlanoAuxImpostoSobreVenda1 As String
            Dim PlanoAuxDespesaComTaxas1 As String
            Dim PlanoAuxDespesasAdmistrativa1 As String
            Dim PlanoAuxDespesasVariaveis1 As String
            Dim PlanoAuxCustoFixo1 As String
            Dim PlanoAuxVendaBensDireitos1 As String
            Dim PlanoAuxCustoVendaBensDireitos1 As String
            Dim PlanoAuxInvestimentos1 As String
            Dim PlanoAuxImpostoRendaCssl1 As String
            Dim PlanoAuxDistribuicaoLucros1 As String
            ' valorDisponivel, valorAtual and valorAtualV hold, in that order, the opening stock
            ' value, the closing stock value and the month's purchases used to derive merchandise
            ' cost.
            Dim valorDisponivel As Double
            ' tabelaLivroTemp receives each finance query result; it is read for mes, total and,
            ' where a breakdown is on, the selected label column.
            Dim tabelaLivroTemp As DataTable
            Dim valorAtual As Double
            Dim valorAtualV As Double
            Dim indiceImpostos As Integer
            Dim indiceCreditoImpostos As Integer
            Dim indiceIRCSSL As Integer
            Dim indiceCreditoIRCSSL As Integer
            Dim cont As Integer

            ' BarraProgressoEditaValor is called throughout with a count, a 1-based position and
            ' the status text shown while the statement is built.
            utilitarios.BarraProgressoEditaValor(2, 1, "Gerando estrutura do dre aguarde...")

            ' The date string is built day first ("01/month/year"). CDate therefore reads it as
            ' day 1 of the month only under a culture that orders short dates as day/month/year.
            dataInicial = (CDate("01" & "/" & _mesInicial & "/" & _anoDre))
            dataFinal = (CDate("01" & "/" & _mesFinal & "/" & _anoDre))
            ' Adding one month and then stepping back one day gives the last day of _mesFinal
            ' whatever its length. In a leap year with _mesFinal = 2, day 1 of month 2 becomes day
            ' 1 of month 3, then day 29 of month 2.
            dataFinal = DateAdd(DateInterval.Month, 1, dataFinal)
            dataFinal = DateAdd(DateInterval.Day, -1, dataFinal)

            DreTable = New DataTable
            DreTable.Columns.Add("Contador", GetType(Double))
            DreTable.Columns.Add("Descrição", GetType(String))
            DreTable.Columns.Add("Mês", GetType(String))
            DreTable.Columns.Add("Valor", GetType(Double))
            DreTable.Columns.Add("ContaMes", GetType(Double))
            DreTable.Columns.Add("%", GetType(Double))
            DreTable.Columns.Add("Plano", GetType(String))
            DreTable.Columns.Add("Categoria", GetType(String))

            ' cadastroProduto is scoped to the same _idLojaCadastro before the sales loop looks
            ' products up in it.
            cadastroProduto.IdLojaCadastro = _idLojaCadastro

            ' Despite their names, these variables hold ordering numbers, not percentages. Ten of
            ' them become the base that ordemPlano starts from for a section's account sub-lines:
            ' Impostos 11, Taxas 19, DespesasAdms 20, DespesasVariaves 21, CustoFixo 23,
            ' VendaAtivo 25, CustoVendaAtivo 26, Investimento 27, IRCSSL 30 and DistribuicaoLucros
            ' 32. New sub-lines thus get numbers just above their section's base.
            percentualReceitaOperacionalBruta = 0
            percentualServico = 1
            percentualVendas = 2
            percentualMercadorias = 3
            percentualComissao = 4
            percentualCortesia = 5
            percentualDesconto = 6
            percentualReceitaOperacionalLiquida = 7
            percentualCustoMercadoria = 8
            percentualResultadoOperacional = 9
            percentualDespesasOperacionais = 10
            percentualImpostos = 11
            percentualCreditoImpostos = 12
            percentualMargemContribuicao = 13
            percentualResultadoFinanceiro = 14
            percentualLucroLiquidoAntesDasParticipacoes = 15
            percentualResultadoLiquido = 16
            percentualAplicacao = 17
            percentualCreditoIRCSSL = 18
            percentualTaxas = 19
            percentualDespesasAdms = 20
            percentualDespesasVariaves = 21
            valorAuxiliar1 = 22
            percentualCustoFixo = 23
            valorAuxiliar2 = 24
            percentualVendaAtivo = 25
            percentualCustoVendaAtivo = 26
            percentualInvestimento = 27
            valorAuxiliar3 = 28
            valorAuxiliar4 = 29
            percentualIRCSSL = 30
            valorAuxiliar5 = 31
            percentualDistribuicaoLucros = 32
            valorAuxiliar6 = 33

            ' Starting every label column at "" means a section shows no account sub-lines unless
            ' its selection below picks a column.
            PlanoAuxImpostoSobreVenda1 = ""
            PlanoAuxDespesaComTaxas1 = ""
            PlanoAuxDespesasAdmistrativa1 = ""
            PlanoAuxDespesasVariaveis1 = ""
            PlanoAuxCustoFixo1 = ""
            PlanoAuxVendaBensDireitos1 = ""
            PlanoAuxCustoVendaBensDireitos1 = ""
            PlanoAuxInvestimentos1 = ""
            PlanoAuxImpostoRendaCssl1 = ""
            PlanoAuxDistribuicaoLucros1 = ""

            ' Selections 0 to 3 pick columns plano1 to plano4. A value of 4, or any value outside
            ' 0 to 4, keeps "" and so disables the breakdown. The same mapping is used for all ten
            ' sections that follow.
            Select Case _selecaoPlanoContaImpostoSobreVenda
                Case 4 : PlanoAuxImpostoSobreVenda1 = ""
                Case 0 : PlanoAuxImpostoSobreVenda1 = "plano1"
                Case 1 : PlanoAuxImpostoSobreVenda1 = "plano2"
                Case 2 : PlanoAuxImpostoSobreVenda1 = "plano3"
                Case 3 : PlanoAuxImpostoSobreVenda1 = "plano4"
            End Select

            ' For the fees section the chosen column is read from the rows of
            ' CarregaInformacoesTaxasAgrupadoAnoMes rather than from a per-plan query. That result
            ' must carry the selected plano column, or indexing the row by that name fails.
            Select Case _selecaoPlanoContaDespesaComTaxas
                Case 4 : PlanoAuxDespesaComTaxas1 = ""
                Case 0 : PlanoAuxDespesaComTaxas1 = "plano1"
                Case 1 : PlanoAuxDespesaComTaxas1 = "plano2"
                Case 2 : PlanoAuxDespesaComTaxas1 = "plano3"
                Case 3 : PlanoAuxDespesaComTaxas1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaDespesasAdministrativa
                Case 4 : PlanoAuxDespesasAdmistrativa1 = ""
                Case 0 : PlanoAuxDespesasAdmistrativa1 = "plano1"
                Case 1 : PlanoAuxDespesasAdmistrativa1 = "plano2"
                Case 2 : PlanoAuxDespesasAdmistrativa1 = "plano3"
                Case 3 : PlanoAuxDespesasAdmistrativa1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaDespesasVariaveis
                Case 4 : PlanoAuxDespesasVariaveis1 = ""
                Case 0 : PlanoAuxDespesasVariaveis1 = "plano1"
                Case 1 : PlanoAuxDespesasVariaveis1 = "plano2"
                Case 2 : PlanoAuxDespesasVariaveis1 = "plano3"
                Case 3 : PlanoAuxDespesasVariaveis1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaCustoFixo
                Case 4 : PlanoAuxCustoFixo1 = ""
                Case 0 : PlanoAuxCustoFixo1 = "plano1"
                Case 1 : PlanoAuxCustoFixo1 = "plano2"
                Case 2 : PlanoAuxCustoFixo1 = "plano3"
                Case 3 : PlanoAuxCustoFixo1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaVendaBens
                Case 4 : PlanoAuxVendaBensDireitos1 = ""
                Case 0 : PlanoAuxVendaBensDireitos1 = "plano1"
                Case 1 : PlanoAuxVendaBensDireitos1 = "plano2"
                Case 2 : PlanoAuxVendaBensDireitos1 = "plano3"
                Case 3 : PlanoAuxVendaBensDireitos1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaCustoVendaBens
                Case 4 : PlanoAuxCustoVendaBensDireitos1 = ""
                Case 0 : PlanoAuxCustoVendaBensDireitos1 = "plano1"
                Case 1 : PlanoAuxCustoVendaBensDireitos1 = "plano2"
                Case 2 : PlanoAuxCustoVendaBensDireitos1 = "plano3"
                Case 3 : PlanoAuxCustoVendaBensDireitos1 = "plano4"
            End Select

            ' Likewise, the investments label column is read from the rows of
            ' CarregaInformacoesInvestimentoAnoMes, so that result must carry the selected plano
            ' column.
            Select Case _selecaoPlanoContaInvestimentos
                Case 4 : PlanoAuxInvestimentos1 = ""
                Case 0 : PlanoAuxInvestimentos1 = "plano1"
                Case 1 : PlanoAuxInvestimentos1 = "plano2"
                Case 2 : PlanoAuxInvestimentos1 = "plano3"
                Case 3 : PlanoAuxInvestimentos1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaImpostoRenda
                Case 4 : PlanoAuxImpostoRendaCssl1 = ""
                Case 0 : PlanoAuxImpostoRendaCssl1 = "plano1"
                Case 1 : PlanoAuxImpostoRendaCssl1 = "plano2"
                Case 2 : PlanoAuxImpostoRendaCssl1 = "plano3"
                Case 3 : PlanoAuxImpostoRendaCssl1 = "plano4"
            End Select

            Select Case _selecaoPlanoContaDistribuicaoLucro
                Case 4 : PlanoAuxDistribuicaoLucros1 = ""
                Case 0 : PlanoAuxDistribuicaoLucros1 = "plano1"
                Case 1 : PlanoAuxDistribuicaoLucros1 = "plano2"
                Case 2 : PlanoAuxDistribuicaoLucros1 = "plano3"
                Case 3 : PlanoAuxDistribuicaoLucros1 = "plano4"
            End Select

            jack = False

            ' Every later step finds its target by the exact text of Mês and Descrição, leading
            ' spaces included. The lines created by CriaEstruturaDre must therefore use the same
            ' descriptions, and the same month names that ObterNomeMesPeloNumeroMes returns. An
            ' amount whose line or month is absent is skipped without notice.
            DreTable = CriaEstruturaDre()

            ' calculado is a scratch flag for the totals and percentage passes. It is reset to
            ' False before and after each use, and it is False on every row of the returned table.
            DreTable.Columns.Add("calculado", GetType(Boolean))

            utilitarios.BarraProgressoEditaValor(2, 1, "Carregando venda do período aguarde...")

            ' The stock and purchase holders start at 0 so that, with _ignorarEstoque set, no
            ' query result is ever read into them.
            valorDisponivel = 0
            valorAtual = 0
            valorAtualV = 0
            valorTotal = 0
            msg = ""


            auxTable = New DataTable
            Dim fds As Integer = 1
            tabelaLivroTemp = New DataTable
            valorAuxiliar = 0

            ' vendasProduto is shared by the sales, discount and courtesy loads, so its store and
            ' date filters are restated before each call. ContasCompensada is assigned only here
            ' and is not assigned again before the later loads.
            vendasProduto.IdLojaCadastro = _idLojaCadastro
            vendasProduto.DataInicial = dataInicial
            vendasProduto.DataFinal = dataFinal
            vendasProduto.ContasCompensada = _contasCompensadas


            ' The code reads codigo_produto, mes, qtd, total and servico from each returned row.
            ' mes is a month number, converted to the display name stored in Mês before any line
            ' is matched.
            auxTable = vendasProduto.CarregaInformacoesVendasAgrupadoAnoMesProduto


            ' Sales rows are classified by product. A catalog service goes to services, a product
            ' with a technical sheet goes to products, and anything else found in the catalog goes
            ' to merchandise. The row's total feeds that line, and its servico value feeds
            ' (+)Comissões.
            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando as vendas aguarde...")
                ' A True result sends the row through the catalog checks, which read ChkServico,
                ' PrecoCompra and FatorProduto from cadastroProduto. False sends it to the
                ' not-found branch below.
                If cadastroProduto.CarregaVariaveisProdutoSelecionado(auxTable.Rows(cont)("codigo_produto"), "") Then
                    If cadastroProduto.ChkServico = "1" Then

                        ' The three leading spaces are part of the description and must match the
                        ' structure line exactly, or the sale is dropped by the search below.
                        msg = "   Vendas de Serviços"
                        fds = percentualServico
                    Else
                        cadastroProduto.CodigoProduto = auxTable.Rows(cont)("codigo_produto")
                        If cadastroProduto.VerificaProdutoComFichaTecnica Then
                            msg = "   Vendas de Produtos"
                            fds = percentualVendas

                        Else
                            msg = "   Vendas de Mercadorias"
                            fds = percentualMercadorias
                        End If
                    End If

                    ' Unit cost is PrecoCompra divided by FatorProduto, multiplied by the quantity
                    ' sold. A price of 12 with a factor of 6 and qtd 10 gives 2 × 10 = 20. The
                    ' value only decides whether a missing-price warning is recorded; it is not
                    ' written to the table.
                    If IsNumeric(cadastroProduto.PrecoCompra) And IsNumeric(cadastroProduto.FatorProduto) Then
                        valorAuxiliar = CDbl(cadastroProduto.PrecoCompra) / CDbl(cadastroProduto.FatorProduto)
                        valorAuxiliar = valorAuxiliar * CDbl(auxTable.Rows(cont)("qtd"))

                        ' A zero or negative cost records a warning. A zero FatorProduto makes the
                        ' Double division give Infinity or NaN, and neither passes the <= 0 test.
                        If valorAuxiliar <= 0 Then
                            ' Warnings accumulate in _ocorrenciaDre, separated by CRLF, with no
                            ' leading line break before the first one. A product sold in several
                            ' months is reported once per returned row.
                            If _ocorrenciaDre = "" Then
                                _ocorrenciaDre = ("Produto Código: ") & auxTable.Rows(cont)("codigo_produto") & (" sem o preço de compra")
                            Else
                                _ocorrenciaDre = _ocorrenciaDre & vbCrLf & ("Produto Código: ") & auxTable.Rows(cont)("codigo_produto") & (" sem o preço de compra")
                            End If
                        End If
                    Else
                        ' Non-numeric price or factor values get the same missing-price warning as
                        ' a zero cost.
                        If _ocorrenciaDre = "" Then
                            _ocorrenciaDre = ("Produto Código: ") & auxTable.Rows(cont)("codigo_produto") & (" sem o preço de compra")
                        Else
                            _ocorrenciaDre = _ocorrenciaDre & vbCrLf & ("Produto Código: ") & auxTable.Rows(cont)("codigo_produto") & (" sem o preço de compra")
                        End If
                    End If
                Else

                    ' A code missing from the catalog is still counted: code "0" goes to the
                    ' services line, any other code to the products line, and a not-found warning
                    ' is recorded.
                    valorAuxiliar = 0

                    If auxTable.Rows(cont)("codigo_produto") = "0" Then
                        msg = "   Vendas de Serviços"
                    Else
                        msg = "   Vendas de Produtos"
                    End If

                    fds = percentualVendas

                    If _ocorrenciaDre = "" Then
                        _ocorrenciaDre = ("Produto com o código ") & auxTable.Rows(cont)("codigo_produto") & (" Não foi encontrado no cadastro!")
                    Else
                        _ocorrenciaDre = _ocorrenciaDre & vbCrLf & ("Produto com o código ") & auxTable.Rows(cont)("codigo_produto") & (" Não foi encontrado no cadastro!")
                    End If
                End If

                jack = False

                For cont2 = 0 To DreTable.Rows.Count - 1

                    ' The row's total goes to the first line whose month name and description both
                    ' match, and the search then stops. If no line matches, the total is dropped.
                    If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(auxTable.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = msg Then
                        DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(auxTable.Rows(cont)("total"))
                        jack = True
                        Exit For
                    End If
                Next

                jack = False

                For cont2 = 0 To DreTable.Rows.Count - 1
                    ' servico is added to (+)Comissões for the month whatever the product's
                    ' category, including products missing from the catalog.
                    If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(auxTable.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (+)Comissões" Then
                        DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(auxTable.Rows(cont)("servico"))
                        jack = True
                        Exit For
                    End If
                Next


            Next

            ' Merchandise cost per month is opening stock plus purchases minus closing stock,
            ' added to the month's (-) CUSTO DA MERCADORIA VENDIDA line. With _ignorarEstoque set,
            ' 0 is added instead and no stock or purchase query runs.
            For cont2 = 0 To DreTable.Rows.Count - 1

                jack = False

                If DreTable.Rows(cont2)("Descrição").ToString = "(-) CUSTO DA MERCADORIA VENDIDA" Then

                    For w = 0 To DreTable.Rows.Count - 1


                        ' The inner loop finds the rows with the same month and description, and
                        ' these include row cont2 itself, so the cost is added once for each such
                        ' row.
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) CUSTO DA MERCADORIA VENDIDA" Then

                            If Not _ignorarEstoque Then

                                Dim meuMes3 As Date

                                ' meuMes3 becomes the last day of the row's month in _anoDre.
                                ' ObterNumeroMesSelecionadoPelaDescricaoMes turns the stored month
                                ' name back into the number needed for the date.
                                meuMes3 = CDate("01" & "/" & utilitariosClasse.ObterNumeroMesSelecionadoPelaDescricaoMes(DreTable.Rows(w)("Mês").ToString) & "/" & _anoDre)
                                meuMes3 = DateAdd(DateInterval.Month, 1, meuMes3)
                                meuMes3 = DateAdd(DateInterval.Day, -1, meuMes3)

                                estoque.Produto.IdLojaCadastro = _idLojaCadastro
                                ' Opening stock is read with DataEstoque set to day 1 of the
                                ' month. The same property is then set to the last day before the
                                ' closing read, so the two ObterValorEstoquePeriodo calls must
                                ' stay in this order.
                                estoque.Data.DataEstoque = "01" & "/" & utilitariosClasse.ObterNumeroMesSelecionadoPelaDescricaoMes(DreTable.Rows(w)("Mês").ToString) & "/" & _anoDre

                                If Not _ignorarEstoque Then
                                    utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont2 + 1, "Calculando estoque Inicial mês: " & DreTable.Rows(w)("Mês").ToString)
                                    valorDisponivel = estoque.ObterValorEstoquePeriodo
                                Else
                                    valorDisponivel = 0
                                End If

                                If Not _ignorarEstoque Then
                                    utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont2 + 1, "Calculando estoque final mês: " & DreTable.Rows(w)("Mês").ToString)
                                    ' CStr on the Date uses the current culture's short date
                                    ' format, whereas the opening date string is assembled by hand
                                    ' as day/month/year. Both forms must be understood by the
                                    ' stock and purchase objects.
                                    estoque.Data.DataEstoque = CStr(meuMes3)
                                    valorAtual = estoque.ObterValorEstoquePeriodo()


                                Else
                                    valorAtual = 0
                                End If


                                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont2 + 1, "Calculando compras mês: " & DreTable.Rows(w)("Mês").ToString)
                                ' Purchases are totalled over the same calendar month, from day 1
                                ' to the last day, for the same store.
                                compras.IdLojaCadastro = _idLojaCadastro
                                compras.DataInicialConsulta = "01" & "/" & utilitariosClasse.ObterNumeroMesSelecionadoPelaDescricaoMes(DreTable.Rows(w)("Mês").ToString) & "/" & _anoDre
                                compras.DataFinalConsulta = CStr(meuMes3)

                                valorAtualV = compras.CarregaTotalComprasPeriodo

                                ' For example, an opening stock of 5000, purchases of 2000 and a
                                ' closing stock of 4500 give 5000 + 2000 − 4500 = 2500 of cost for
                                ' the month.
                                valorAuxiliar = valorDisponivel + valorAtualV - valorAtual

                            End If

                            If _ignorarEstoque Then
                                valorAuxiliar = 0
                            End If

                            ' Valor is added to rather than overwritten, so any amount the line
                            ' already held is kept.
                            DreTable.Rows(w)("Valor") = CDbl(DreTable.Rows(w)("Valor")) + valorAuxiliar
                        End If
                    Next
                End If
            Next

            vendasProduto.IdLojaCadastro = _idLojaCadastro
            vendasProduto.DataInicial = dataInicial
            vendasProduto.DataFinal = dataFinal

            ' Discounts per month go to (+)Descontos. The same figure later feeds gross revenue
            ' and is mirrored into (-)Descontos, so it first raises gross and is then taken off
            ' among the deductions.
            auxTable = vendasProduto.CarregaInformacoesDescontoAgrupadoAnoMes

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando desconto do período aguarde...")
                For cont2 = 0 To DreTable.Rows.Count - 1
                    If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(auxTable.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (+)Descontos" Then
                        DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(auxTable.Rows(cont)("total"))
                        Exit For
                    End If
                Next
            Next

            ' conciliacao supplies the monthly cash difference, read from the mes and total
            ' columns. It is added to Diferença de Caixa, which counts towards gross revenue and
            ' may be negative.
            conciliacao.IdLojaCadastro = _idLojaCadastro
            conciliacao.DataInicial = dataInicial
            conciliacao.DataFinal = dataFinal

            auxTable = conciliacao.CarregaInformacoesDiferencaCaixaAgrupadoAnoMes

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando diferença do período aguarde...")
                For cont2 = 0 To DreTable.Rows.Count - 1
                    If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(auxTable.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   Diferença de Caixa" Then
                        DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(auxTable.Rows(cont)("total"))
                        Exit For
                    End If
                Next
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                '>>>VENDAS
                jack = False
                ' Gross revenue for a month sums six lines: services, products, merchandise, cash
                ' difference, (+)Comissões and (+)Descontos. For example, 1000 + 3000 + 500 +
                ' (−20) + 100 + 50 = 4630. Courtesy is not part of it.
                If DreTable.Rows(cont2)("Descrição").ToString = "RECEITA OPERACIONAL BRUTA" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   Vendas de Serviços" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   Vendas de Produtos" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   Vendas de Mercadorias" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   Diferença de Caixa" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (+)Comissões" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (+)Descontos" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            ' (-)Comissões takes the month's (+)Comissões value. The commission counted in gross
            ' revenue is therefore taken back out among the deductions, leaving net revenue
            ' unaffected by it.
            For cont2 = 0 To DreTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont2 + 1, "Calculando comissões do período aguarde...")
                jack = False
                If DreTable.Rows(cont2)("Descrição").ToString = "   (-)Comissões" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (+)Comissões" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                            Exit For
                        End If
                    Next
                End If
            Next


            vendasProduto.IdLojaCadastro = _idLojaCadastro
            vendasProduto.DataInicial = dataInicial
            vendasProduto.DataFinal = dataFinal

            ' Courtesy per month goes straight to (-)Cortesia. It has no (+) counterpart, so it
            ' only lowers net revenue through the deductions.
            auxTable = vendasProduto.CarregaInformacoesCortesiaAgrupadoAnoMes

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando cortesia do período aguarde...")
                For cont2 = 0 To DreTable.Rows.Count - 1
                    If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(auxTable.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (-)Cortesia" Then
                        DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(auxTable.Rows(cont)("total"))
                        jack = True
                        Exit For
                    End If
                Next
            Next
            ' (-)Descontos mirrors (+)Descontos for the month, in the same way as commissions, so
            ' the discount cancels out between gross revenue and deductions.
            For cont2 = 0 To DreTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont2 + 1, "Calculando desconto do período aguarde...")
                jack = False
                If DreTable.Rows(cont2)("Descrição").ToString = "   (-)Descontos" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (+)Descontos" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                            Exit For
                        End If
                    Next
                End If
            Next


            '***PLANOS DE CONTAS***

            percentualPlano = 0
            ' Sales tax account sub-lines are numbered from 11.001 upwards.
            ordemPlano = percentualImpostos
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            ' dreConfig returns the chart-of-accounts combinations (plano1 to plano4) registered
            ' for the named section. Each combination is queried separately, and its monthly
            ' totals are summed into the section line.
            dreConfig.SetorSelecionado = "(-)Impostos Sobre a Venda"

            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral


            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando imposto do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                ' The four plan levels of the configuration row become the filter for the finance
                ' query. The query result is read for mes, total and the selected label column.
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                ' IIf turns the Boolean _contasCompensadas into "1" or "0". Both branches are
                ' evaluated, which has no side effect here because both are constants.
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")
                ' Only the debit side is read for the sales tax section.
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()

                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    ' A DBNull total means no amount for that month. It is skipped before CDbl,
                    ' which would fail on DBNull.
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            jack = False

                            ' This block has no Exit For after the match, so the scan continues
                            ' over the remaining rows. VB evaluates a For bound once, so sub-lines
                            ' appended inside the loop are never visited by it.
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (-)Impostos Sobre a Venda" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))
                                jack = False

                                ' With no label column selected, only the section line receives
                                ' the amount.
                                If Not PlanoAuxImpostoSobreVenda1 = "" Then
                                    For u = 0 To DreTable.Rows.Count - 1
                                        ' A sub-line's Descrição is an indent of spaces, ">" and
                                        ' the account name. Its Categoria is that same text
                                        ' followed by the section's own description, which keeps
                                        ' one account name apart when it appears under two
                                        ' sections.
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1) & ("   (-)Impostos Sobre a Venda") Then
                                            ' When the account already has a sub-line, a new row
                                            ' is still added for this month. It reuses that row's
                                            ' Contador and leaves Plano empty, so all months of
                                            ' one account share one ordering number; ContaMes
                                            ' receives the month number from mes.
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1) & ("   (-)Impostos Sobre a Venda"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        ' The first row for an account gets the next ordemPlano
                                        ' and carries the account name in Plano. ordemPlano then
                                        ' moves up by 0.001, passed through
                                        ' FormataMoedaBrasil3CasasDecimais, so the next new
                                        ' account gets a higher number.
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoSobreVenda1) & ("   (-)Impostos Sobre a Venda"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                            End If
                        Next
                    End If
                Next
            Next

            ' From here on, subtotals are built from lines already filled. Each one must run after
            ' the lines it reads and before any line that reads it.
            utilitarios.BarraProgressoEditaValor(2, 1, "Calculando totais aguarde...")
            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                ' Deductions for a month are (-)Comissões + (-)Cortesia + (-)Descontos +
                ' (-)Impostos Sobre a Venda, for example 100 + 30 + 50 + 170 = 350. Account
                ' sub-lines carry other descriptions, so they are not counted twice.
                If DreTable.Rows(cont2)("Descrição").ToString = "(-) DEDUÇÕES DA RECEITA BRUTA" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Comissões" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Cortesia" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Descontos" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Impostos Sobre a Venda" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                ' Net revenue is gross revenue minus deductions: 4630 − 350 = 4280 with the
                ' figures above.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=) RECEITA OPERACIONAL LÍQUIDA" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "RECEITA OPERACIONAL BRUTA" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) DEDUÇÕES DA RECEITA BRUTA" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                If DreTable.Rows(cont2)("Descrição").ToString = "(-) CUSTO DA MERCADORIA VENDIDA" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)CUSTO DA MERCADORIA VENDIDA" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            ' Gross operating result is net revenue minus merchandise cost, for example 4280 −
            ' 2500 = 1780.
            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                If DreTable.Rows(cont2)("Descrição").ToString = "(=)RESULTADO OPERACIONAL BRUTO" Then

                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=) RECEITA OPERACIONAL LÍQUIDA" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) CUSTO DA MERCADORIA VENDIDA" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            ' Fee sub-lines are numbered from 19.001. Unlike the configured sections, this load
            ' uses no per-section plan list; only its store, date and compensated filters are set
            ' here.
            ordemPlano = percentualTaxas

            ordemPlano = ordemPlano + 0.001

            financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            financeiro.Datas.DataInicial = dataInicial
            financeiro.Datas.DataFinal = dataFinal

            financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

            ' Each fee row is read for mes, total and, when a breakdown is on, the selected label
            ' column.
            tabelaLivroTemp = financeiro.CarregaInformacoesTaxasAgrupadoAnoMes

            For cont = 0 To tabelaLivroTemp.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(tabelaLivroTemp.Rows.Count, cont + 1, "Calculando taxas aguarde...")
                If Not IsDBNull(tabelaLivroTemp.Rows(cont)("total")) Then
                    ' Only positive monthly totals are taken for fees, whereas the other sections
                    ' accept any non-null total.
                    If CDbl(tabelaLivroTemp.Rows(cont)("total")) > 0 Then

                        For cont2 = 0 To DreTable.Rows.Count - 1
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (-)Despesas Com Taxas" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(cont)("total"))

                                If Not PlanoAuxDespesaComTaxas1 = "" Then
                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1) & ("   (-)Despesas Com Taxas") Then
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")), CDbl(tabelaLivroTemp.Rows(cont)("total")), tabelaLivroTemp.Rows(cont)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1) & ("   (-)Despesas Com Taxas"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")), CDbl(tabelaLivroTemp.Rows(cont)("total")), tabelaLivroTemp.Rows(cont)("mes"), percentualPlano, tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1), ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxDespesaComTaxas1) & ("   (-)Despesas Com Taxas"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                ' Exit For stops after the first matching month line, so each fee
                                ' row is added once.
                                Exit For
                            End If
                        Next
                    End If
                End If

            Next

            ' Administrative expense sub-lines start at 20.001 and follow the sales tax pattern,
            ' except that the search stops at the first matching month line.
            ordemPlano = percentualDespesasAdms
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "(-)Despesas Administrativas"

            ' auxTable now holds the plan combinations configured for administrative expenses,
            ' replacing the previous section's list.
            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral


            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando despesas adminitrativas do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()
                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            ' The month's total is added to (-)Despesas Administrativas before any
                            ' sub-line is written, so the section line holds the sum across all
                            ' configured plans.
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (-)Despesas Administrativas" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxDespesasAdmistrativa1 = "" Then

                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1) & ("   (-)Despesas Administrativas") Then
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1) & ("   (-)Despesas Administrativas"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next

                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasAdmistrativa1) & ("   (-)Despesas Administrativas"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            ' Variable expense sub-lines start at 21.001 and follow the same pattern, debit side
            ' only.
            ordemPlano = percentualDespesasVariaves
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "(-)Despesas Variáveis"

            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral


            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando despesas variáveis do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()
                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            ' The total is added to (-)Despesas Variáveis; the label column, if
                            ' chosen, splits it into account sub-lines as in the previous
                            ' sections.
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "   (-)Despesas Variáveis" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxDespesasVariaveis1 = "" Then

                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1) & ("   (-)Despesas Variáveis") Then

                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1) & ("   (-)Despesas Variáveis"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDespesasVariaveis1) & ("   (-)Despesas Variáveis"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                ' Operating expenses are fees + administrative + variable expenses for the month,
                ' for example 100 + 600 + 200 = 900.
                If DreTable.Rows(cont2)("Descrição").ToString = "(-) DESPESAS OPERACIONAIS" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Despesas Com Taxas" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Despesas Administrativas" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Despesas Variáveis" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                ' Contribution margin is gross operating result minus operating expenses: 1780 −
                ' 900 = 880.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=) MARGEM DE CONTRIBUIÇÃO" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) DESPESAS OPERACIONAIS" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=)RESULTADO OPERACIONAL BRUTO" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            ' Fixed cost sub-lines start at 23.001. The amounts go to (-) CUSTOS FIXOS, and the
            ' Categoria suffix here has no leading spaces, matching that description exactly.
            ordemPlano = percentualCustoFixo
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "Custos Fixos"
            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando custo fixo do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()

                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            ' The configuration section is named "Custos Fixos", but the amount
                            ' lands on the structure line "(-) CUSTOS FIXOS"; the two texts are
                            ' matched separately.
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(-) CUSTOS FIXOS" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxCustoFixo1 = "" Then
                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1

                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1) & ("(-) CUSTOS FIXOS") Then

                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1) & ("(-) CUSTOS FIXOS"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoFixo1) & ("(-) CUSTOS FIXOS"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False

                ' Operating financial result is contribution margin minus fixed costs, for example
                ' 880 − 300 = 580.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=) RESULTADO FINANCEIRO OPERACIONAL" Then

                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) CUSTOS FIXOS" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=) MARGEM DE CONTRIBUIÇÃO" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If

            Next

            ' Sub-lines for sales of non-current assets start at 25.001.
            ordemPlano = percentualVendaAtivo
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "(+) Venda de Bens e Direitos do Ativo Não Circulante"
            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando outras receitas do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                ' This section is read from the credit side instead of the debit side used by the
                ' other configured sections.
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()

                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(+) Venda de Bens e Direitos do Ativo Não Circulante" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxVendaBensDireitos1 = "" Then
                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1) & ("(+) Venda de Bens e Direitos do Ativo Não Circulante") Then

                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1) & ("(+) Venda de Bens e Direitos do Ativo Não Circulante"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then

                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxVendaBensDireitos1) & ("(+) Venda de Bens e Direitos do Ativo Não Circulante"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            ' Sub-lines for the cost of those asset sales start at 26.001 and are read from the
            ' debit side.
            ordemPlano = percentualCustoVendaAtivo
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante"
            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral

            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando outras despesas do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()

                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))


                                If Not PlanoAuxCustoVendaBensDireitos1 = "" Then

                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1) & ("(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante") Then
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1) & ("(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxCustoVendaBensDireitos1) & ("(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            indiceImpostos = 29
            indiceCreditoImpostos = 30
            indiceIRCSSL = 31
            indiceCreditoIRCSSL = 32

            ' Investment sub-lines start at 27.001. The amounts come from
            ' CarregaInformacoesInvestimentoAnoMes, with only the store and dates set here and no
            ' plan configuration.
            ordemPlano = percentualInvestimento
            ordemPlano = ordemPlano + 0.001

            financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            financeiro.Datas.DataInicial = dataInicial
            financeiro.Datas.DataFinal = dataFinal

            tabelaLivroTemp = financeiro.CarregaInformacoesInvestimentoAnoMes

            For cont = 0 To tabelaLivroTemp.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando investimentos do período aguarde...")
                If Not IsDBNull(tabelaLivroTemp.Rows(cont)("total")) Then
                    jack = False
                    For cont2 = 0 To DreTable.Rows.Count - 1

                        ' Investment totals go to (+) INVESTIMENTOS for the month, and the loop
                        ' stops at the first matching line.
                        If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(+) INVESTIMENTOS" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(cont)("total"))

                            If Not PlanoAuxInvestimentos1 = "" Then
                                jack = False
                                For u = 0 To DreTable.Rows.Count - 1
                                    If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1) & ("(+) INVESTIMENTOS") Then
                                        DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")), CDbl(tabelaLivroTemp.Rows(cont)("total")), tabelaLivroTemp.Rows(cont)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1) & ("(+) INVESTIMENTOS"))
                                        jack = True
                                        Exit For
                                    End If
                                Next
                                If Not jack Then
                                    DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")), CDbl(tabelaLivroTemp.Rows(cont)("total")), tabelaLivroTemp.Rows(cont)("mes"), percentualPlano, tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1), ("           >") & tabelaLivroTemp.Rows(cont)(PlanoAuxInvestimentos1) & ("(+) INVESTIMENTOS"))
                                    ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                End If
                                jack = False
                            End If
                            Exit For
                        End If
                    Next
                End If
            Next

            financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            financeiro.Datas.DataInicial = dataInicial
            financeiro.Datas.DataFinal = dataFinal

            ' Applications are added to (-) APLICAÇÕES per month, with no account breakdown.
            tabelaLivroTemp = financeiro.CarregaInformacoesAplicacoesAnoMes

            For cont = 0 To tabelaLivroTemp.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando aplicações do período aguarde...")
                If Not IsDBNull(tabelaLivroTemp.Rows(cont)("total")) Then
                    jack = False
                    For cont2 = 0 To DreTable.Rows.Count - 1

                        If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(cont)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(-) APLICAÇÕES" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(cont)("total"))
                            jack = True
                            Exit For
                        End If
                    Next
                End If
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                ' Result before income tax = operating financial result + investments −
                ' applications + asset sales − cost of asset sales, for example 580 + 100 − 50 +
                ' 200 − 150 = 680. Profit distribution is not part of it and is taken off in the
                ' final line.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=) RESULTADO OPERACIONAL ANTES DO IMPOSTO DE RENDA E DA CSSL" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=) RESULTADO FINANCEIRO OPERACIONAL" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(+) INVESTIMENTOS" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) APLICAÇÕES" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(+) Venda de Bens e Direitos do Ativo Não Circulante" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next


            ' Income tax sub-lines start at 30.001 and are read from the debit side.
            ordemPlano = percentualIRCSSL
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "Imposto Renda e Cssl"

            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral


            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando imposto de renda do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()

                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            ' Each configured plan's monthly total is added to (-) IMPOSTO RENDA E
                            ' CSSL, which is subtracted in the next subtotal.
                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(-) IMPOSTO RENDA E CSSL" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxImpostoRendaCssl1 = "" Then

                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1) & ("(-) IMPOSTO RENDA E CSSL") Then
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1) & ("(-) IMPOSTO RENDA E CSSL"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxImpostoRendaCssl1) & ("(-) IMPOSTO RENDA E CSSL"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                ' Profit before participations is the result before income tax minus income tax,
                ' for example 680 − 80 = 600.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=)LUCRO LÍQUIDO ANTES DAS PARTICIPAÇÕES" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=) RESULTADO OPERACIONAL ANTES DO IMPOSTO DE RENDA E DA CSSL" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) IMPOSTO RENDA E CSSL" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next

            ' Profit distribution sub-lines start at 32.001.
            ordemPlano = percentualDistribuicaoLucros
            ordemPlano = ordemPlano + 0.001

            dreConfig.IdLojaCadastro = _idLojaCadastro
            dreConfig.SetorSelecionado = "Distribuição de Lucros"

            auxTable = dreConfig.CarregaInformacoesPlanosCadastradosGeral


            For cont = 0 To auxTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(auxTable.Rows.Count, cont + 1, "Calculando distribuição de lucros do período aguarde...")
                financeiro.Datas.DataInicial = dataInicial
                financeiro.Datas.DataFinal = dataFinal
                financeiro.CredorDevedor.PlanoConta1 = auxTable.Rows(cont)("plano1")
                financeiro.CredorDevedor.PlanoConta2 = auxTable.Rows(cont)("plano2")
                financeiro.CredorDevedor.PlanoConta3 = auxTable.Rows(cont)("plano3")
                financeiro.CredorDevedor.PlanoConta4 = auxTable.Rows(cont)("plano4")

                financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
                financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
                financeiro.DadosGerais.Compensado = IIf(_contasCompensadas = True, "1", "0")

                tabelaLivroTemp = financeiro.CarregaInformacoesPeloPlanoContaAgrupadoAnoMes()
                For j = 0 To tabelaLivroTemp.Rows.Count - 1
                    If Not IsDBNull(tabelaLivroTemp.Rows(j)("total")) Then

                        For cont2 = 0 To DreTable.Rows.Count - 1

                            If DreTable.Rows(cont2)("Mês").ToString = utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")) And DreTable.Rows(cont2)("Descrição").ToString = "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                                DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(tabelaLivroTemp.Rows(j)("total"))

                                If Not PlanoAuxDistribuicaoLucros1 = "" Then
                                    jack = False
                                    For u = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(u)("Descrição").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1) And DreTable.Rows(u)("Categoria").ToString = ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1) & ("(-) DISTRIBUIÇÃO DOS LUCROS") Then
                                            DreTable.Rows.Add(DreTable.Rows(u)("Contador"), (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, "", ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1) & ("(-) DISTRIBUIÇÃO DOS LUCROS"))
                                            jack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not jack Then
                                        DreTable.Rows.Add(ordemPlano, (("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1)), utilitariosClasse.ObterNomeMesPeloNumeroMes(tabelaLivroTemp.Rows(j)("mes")), CDbl(tabelaLivroTemp.Rows(j)("total")), tabelaLivroTemp.Rows(j)("mes"), percentualPlano, tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1), ("           >") & tabelaLivroTemp.Rows(j)(PlanoAuxDistribuicaoLucros1) & ("(-) DISTRIBUIÇÃO DOS LUCROS"))
                                        ordemPlano = FormataMoedaBrasil3CasasDecimais(ordemPlano + 0.001)
                                    End If
                                    jack = False
                                End If
                                Exit For
                            End If
                        Next
                    End If
                Next
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                jack = False
                ' The period's net result is profit before participations minus profit
                ' distribution, for example 600 − 100 = 500.
                If DreTable.Rows(cont2)("Descrição").ToString = "(=) RESULTADO LÍQUIDO DO EXERCÍCIO" Then
                    For w = 0 To DreTable.Rows.Count - 1
                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(=)LUCRO LÍQUIDO ANTES DAS PARTICIPAÇÕES" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) + CDbl(DreTable.Rows(w)("Valor"))
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                            DreTable.Rows(cont2)("Valor") = CDbl(DreTable.Rows(cont2)("Valor")) - CDbl(DreTable.Rows(w)("Valor"))
                        End If
                    Next
                End If
            Next


            utilitarios.BarraProgressoEditaValor(2, 1, "Calculando totais aguarde...")

            ' Rows added with Rows.Add above pass eight values, leaving calculado as DBNull.
            ' Setting every row to False first lets the calculado = False tests below compare
            ' Booleans.
            For w = 0 To DreTable.Rows.Count - 1
                DreTable.Rows(w)("calculado") = False
            Next

            valorSomaTotal = 0

            planoAux = ""

            valorAuxiliar7 = 0

            valorAuxiliar8 = 0

            valorAuxiliar9 = 0

            ' Total rows are built only when the first and last months differ. A single-month
            ' statement returns without them, and the percentage pass then handles month rows
            ' only.
            If Not _mesInicial = _mesFinal Then

                ' The For bound is taken once, so the Total rows appended here are never visited
                ' as r. The inner loop, restarted for each r, does see them but rejects them at
                ' the Mês test, and AndAlso stops there before their DBNull calculado is read.
                For r = 0 To DreTable.Rows.Count - 1
                    jack = False
                    valorSomaTotal = 0

                    planoAux = DreTable.Rows(r)("Descrição").ToString

                    ' Only a row not yet folded into a total starts a new one. The inner loop
                    ' marks every non-Total row with the same description and Categoria, r
                    ' included, so later rows of that pair are skipped.
                    If DreTable.Rows(r)("Descrição").ToString = planoAux And DreTable.Rows(r)("calculado") = False Then

                        For u = 0 To DreTable.Rows.Count - 1
                            If DreTable.Rows(u)("Mês").ToString <> "Total" AndAlso DreTable.Rows(u)("Descrição").ToString = planoAux AndAlso DreTable.Rows(u)("Categoria").ToString = DreTable.Rows(r)("Categoria").ToString AndAlso DreTable.Rows(u)("calculado") = False Then
                                ' For example, RECEITA OPERACIONAL BRUTA at 1000, 1500 and 500
                                ' over three months gives a Total row of 3000. Account sub-lines
                                ' are totalled per account because Categoria must match too.
                                valorSomaTotal += CDbl(DreTable.Rows(u)("Valor"))

                                DreTable.Rows(u)("calculado") = True
                            End If
                        Next

                        ' One total row is appended for each line present when the loop started,
                        ' account sub-lines included.
                        DreTable.Rows.Add(DreTable.Rows(r)("Contador").ToString(), planoAux, "Total", valorSomaTotal, 14, 0, "", DreTable.Rows(r)("Categoria").ToString())
                    End If
                Next
            End If

            ' The flags are reset again, so the percentage pass starts with every flag False,
            ' Total rows included.
            For u = 0 To DreTable.Rows.Count - 1
                DreTable.Rows(u)("calculado") = False
            Next


            valorReceitaBruta = 0

            valorContaMesAnterior = 0

            valorReceitaLiquida = 0

            valorDespesasOperacionais = 0

            valorMargemContribuicao = 0

            valorContaMesAtual = 0

            ' The percentage pass is driven by the RECEITA OPERACIONAL BRUTA rows. For each one,
            ' lines with the same Mês (a month name or "Total") get their % from
            ' ObterPorcentagemValor divided by 100, measured against that gross revenue or against
            ' a parent line.
            For cont2 = 0 To DreTable.Rows.Count - 1
                utilitarios.BarraProgressoEditaValor(DreTable.Rows.Count, cont2 + 1, "Calculando totais aguarde...")

                jack = False
                valorReceitaBruta = 0
                If DreTable.Rows(cont2)("Descrição").ToString = "RECEITA OPERACIONAL BRUTA" Then

                    If DreTable.Rows(cont2)("Mês").ToString <> "Total" And DreTable.Rows(cont2)("Mês").ToString <> "%" Then
                        ' A month's gross revenue is the 100% reference and is stored as 1.
                        DreTable.Rows(cont2)("%") = 1
                    End If

                    ' For the Total row, the base is the sum of all gross revenue Total rows,
                    ' which is that row's own value when only one exists.
                    If DreTable.Rows(cont2)("Mês") = "Total" Then
                        For w = 0 To DreTable.Rows.Count - 1
                            If DreTable.Rows(w)("Mês").ToString = "Total" And DreTable.Rows(w)("Descrição").ToString = "RECEITA OPERACIONAL BRUTA" Then
                                valorReceitaBruta = valorReceitaBruta + CDbl(DreTable.Rows(w)("Valor"))
                            End If
                        Next
                    Else
                        valorReceitaBruta = DreTable.Rows(cont2)("Valor")
                    End If

                    For r = 0 To DreTable.Rows.Count - 1

                        If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   Vendas de Serviços" Then
                            ' Revenue components are measured against gross revenue. If
                            ' ObterPorcentagemValor returns 25 for 1000 of 4000, the column gets
                            ' 0.25.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   Vendas de Produtos" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   Vendas de Mercadorias" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   Diferença de Caixa" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   (+)Comissões" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "   (+)Descontos" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) DEDUÇÕES DA RECEITA BRUTA" Then

                            ' Deductions are shown against gross revenue, and their components
                            ' against the month's total deductions; for example, taxes of 170
                            ' against deductions of 350 give about 0.486.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100

                            valorContaMesAnterior = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) DEDUÇÕES DA RECEITA BRUTA" Then
                                    valorContaMesAnterior += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            ' Components are recalculated only when the month's deductions are
                            ' positive; otherwise their % is left untouched.
                            If valorContaMesAnterior > 0 Then
                                For w = 0 To DreTable.Rows.Count - 1
                                    If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Comissões" Then

                                        DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAnterior)) / 100

                                    ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Cortesia" Then
                                        DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAnterior)) / 100

                                    ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Impostos Sobre a Venda" Then

                                        DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAnterior)) / 100

                                        ' Sales tax account sub-lines are measured against the
                                        ' month's sales tax total, so a 50 sub-line of 170 gives
                                        ' about 0.294. calculado marks them so that the same pass
                                        ' does not recompute them.
                                        valorContaMesAtual = 0

                                        For k = 0 To DreTable.Rows.Count - 1
                                            If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "   (-)Impostos Sobre a Venda" Then
                                                valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                            End If
                                        Next

                                        For w1 = 0 To DreTable.Rows.Count - 1

                                            ' The Categoria = Descrição + section name test is how
                                            ' the percentage pass recognizes a section's account
                                            ' sub-lines, so it depends on the naming used when
                                            ' they were added.
                                            If DreTable.Rows(w1)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w1)("calculado") = False And DreTable.Rows(w1)("Categoria").ToString = DreTable.Rows(w1)("Descrição").ToString + "   (-)Impostos Sobre a Venda" Then
                                                DreTable.Rows(w1)("%") = (ObterPorcentagemValor(DreTable.Rows(w1)("Valor"), valorContaMesAtual)) / 100
                                                DreTable.Rows(w1)("calculado") = True
                                            End If
                                        Next
                                    ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(w)("Mês").ToString And DreTable.Rows(w)("Descrição").ToString = "   (-)Descontos" Then
                                        DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAnterior)) / 100

                                    End If
                                Next
                            End If
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(=) RECEITA OPERACIONAL LÍQUIDA" Then

                            ' Net revenue, merchandise cost and gross operating result are all
                            ' shown against gross revenue. The two inner searches stop at the
                            ' first matching row of the month.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100

                            valorReceitaLiquida = DreTable.Rows(r)("Valor")

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(k)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) CUSTO DA MERCADORIA VENDIDA" Then
                                    DreTable.Rows(k)("%") = (ObterPorcentagemValor(DreTable.Rows(k)("Valor"), valorReceitaBruta)) / 100
                                    Exit For
                                End If
                            Next

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(k)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(=)RESULTADO OPERACIONAL BRUTO" Then
                                    DreTable.Rows(k)("%") = (ObterPorcentagemValor(DreTable.Rows(k)("Valor"), valorReceitaBruta)) / 100
                                    Exit For
                                End If

                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) DESPESAS OPERACIONAIS" Then
                            ' Operating expenses are shown against gross revenue. Fees,
                            ' administrative and variable expenses are shown against total
                            ' operating expenses (600 of 900 gives about 0.667), and each one's
                            ' account sub-lines against that expense's own total (150 of 600 gives
                            ' 0.25).
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                            valorDespesasOperacionais = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                ' Summing every operating expense line of the month gives the
                                ' denominator; normally one line matches, so this equals its
                                ' value.
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) DESPESAS OPERACIONAIS" Then
                                    valorDespesasOperacionais += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For u = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(u)("Descrição").ToString = "   (-)Despesas Com Taxas" Then
                                    DreTable.Rows(u)("%") = (ObterPorcentagemValor(DreTable.Rows(u)("Valor"), valorDespesasOperacionais)) / 100

                                    valorContaMesAtual = 0

                                    For k = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "   (-)Despesas Com Taxas" Then
                                            valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                        End If
                                    Next

                                    For w = 0 To DreTable.Rows.Count - 1
                                        ' Sub-lines of each expense are found through their
                                        ' Categoria suffix and measured against that expense's
                                        ' monthly total in valorContaMesAtual.
                                        If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "   (-)Despesas Com Taxas" Then
                                            DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                        End If
                                    Next
                                ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(u)("Descrição").ToString = "   (-)Despesas Administrativas" Then
                                    DreTable.Rows(u)("%") = (ObterPorcentagemValor(DreTable.Rows(u)("Valor"), valorDespesasOperacionais)) / 100

                                    valorContaMesAtual = 0

                                    For k = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "   (-)Despesas Administrativas" Then
                                            valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                        End If
                                    Next

                                    For w = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "   (-)Despesas Administrativas" Then
                                            DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                        End If
                                    Next
                                ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(u)("Descrição").ToString = "   (-)Despesas Variáveis" Then
                                    DreTable.Rows(u)("%") = (ObterPorcentagemValor(DreTable.Rows(u)("Valor"), valorDespesasOperacionais)) / 100
                                    valorContaMesAtual = 0

                                    For k = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "   (-)Despesas Variáveis" Then
                                            valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                        End If
                                    Next

                                    For w = 0 To DreTable.Rows.Count - 1
                                        If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(u)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "   (-)Despesas Variáveis" Then
                                            DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                        End If
                                    Next
                                End If

                            Next

                            For k = 0 To DreTable.Rows.Count - 1
                                ' Contribution margin is shown against gross revenue.
                                If DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(k)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(=) MARGEM DE CONTRIBUIÇÃO" Then
                                    DreTable.Rows(k)("%") = (ObterPorcentagemValor(DreTable.Rows(k)("Valor"), valorReceitaBruta)) / 100
                                    valorMargemContribuicao = DreTable.Rows(k)("Valor")
                                End If
                            Next

                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) CUSTOS FIXOS" Then
                            ' Fixed costs are shown against gross revenue, and their account
                            ' sub-lines against the month's fixed cost total.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100

                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) CUSTOS FIXOS" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(-) CUSTOS FIXOS" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(=) RESULTADO FINANCEIRO OPERACIONAL" Then
                            ' The operating financial result is shown against gross revenue and
                            ' has no sub-lines.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(+) Venda de Bens e Direitos do Ativo Não Circulante" Then
                            ' Asset sales, their cost, investments, income tax and profit
                            ' distribution follow one rule: the section line is measured against
                            ' gross revenue, and its account sub-lines against the section's
                            ' monthly total.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(+) Venda de Bens e Direitos do Ativo Não Circulante" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(+) Venda de Bens e Direitos do Ativo Não Circulante" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100

                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(-) Custo da Venda de Bens e Direitos do Ativo Não Circulante" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(+) INVESTIMENTOS" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(+) INVESTIMENTOS" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(+) INVESTIMENTOS" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) APLICAÇÕES" Then
                            ' Applications and the result lines have no account sub-lines, so each
                            ' is only measured against gross revenue.
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(=) RESULTADO OPERACIONAL ANTES DO IMPOSTO DE RENDA E DA CSSL" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) IMPOSTO RENDA E CSSL" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100

                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) IMPOSTO RENDA E CSSL" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(-) IMPOSTO RENDA E CSSL" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(=)LUCRO LÍQUIDO ANTES DAS PARTICIPAÇÕES" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                            valorContaMesAtual = 0

                            For k = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(k)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(k)("Descrição").ToString = "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                                    valorContaMesAtual += CDbl(DreTable.Rows(k)("Valor"))
                                End If
                            Next

                            For w = 0 To DreTable.Rows.Count - 1
                                If DreTable.Rows(w)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(w)("Categoria").ToString = DreTable.Rows(w)("Descrição").ToString + "(-) DISTRIBUIÇÃO DOS LUCROS" Then
                                    DreTable.Rows(w)("%") = (ObterPorcentagemValor(DreTable.Rows(w)("Valor"), valorContaMesAtual)) / 100
                                End If
                            Next
                        ElseIf DreTable.Rows(cont2)("Mês").ToString = DreTable.Rows(r)("Mês").ToString And DreTable.Rows(r)("Descrição").ToString = "(=) RESULTADO LÍQUIDO DO EXERCÍCIO" Then
                            DreTable.Rows(r)("%") = (ObterPorcentagemValor(DreTable.Rows(r)("Valor"), valorReceitaBruta)) / 100
                        End If
                    Next
                End If
            Next

            For cont2 = 0 To DreTable.Rows.Count - 1
                ' The Total gross revenue row is excluded from the % = 1 step inside the pass, so
                ' it is set to 1 here; only the first such row is touched.
                If DreTable.Rows(cont2)("Mês").ToString = "Total" And DreTable.Rows(cont2)("Descrição").ToString = "RECEITA OPERACIONAL BRUTA" Then
                    DreTable.Rows(cont2)("%") = 1
                    Exit For
                End If
            Next

            For u = 0 To DreTable.Rows.Count - 1
                ' A final reset leaves calculado False on every returned row, Total rows and
                ' account sub-lines included.
                DreTable.Rows(u)("calculado") = False
            Next

            Return DreTable

        Catch ex As Exception

            ' The exception is rethrown as a plain Exception carrying the message only.
            Throw New Exception(ex.Message)

        End Try

    End Function

End Class
