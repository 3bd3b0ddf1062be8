' Records stock exits as rows in the MySQL table gw_historico_estoque, where each new row takes
' its starting balance from the newest row for the same product, idloja and stock sector
' description. AlteracaoEstoqueProdutoDireto writes one exit for a single product, converting
' between sale and purchase units and deriving cost values. AlteracaoEstoqueFichaTecnica expands a
' product's technical sheet into its components, and one further level of sub-components for
' non-production components, then calls the direct function once per item with the multiplied
' quantity. A failed component write is handed to AlteracaoEstoqueErro. Because balances are read
' back from the table, each call depends on the row the previous call inserted.
#Region "Imports"
Imports System.Drawing.Printing
Imports Newtonsoft
Imports System.Security
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports ACBrFramework
Imports System.Security.AccessControl


Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient
Imports IcBoxClassLibrary
Imports MySql.Data.MySqlClient
#End Region

Partial Module mdlfuncoesgerais
#Region "Calculo de Estoque em Saida Tabelas Direto e Fichatecnica"

    '' Tabela histórico estoque
    Private Function AlteracaoEstoqueProdutoDireto(ByVal CodigoProduto As String, ByVal QtdProduto As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String, ByVal IdEstoque As String, ByVal DescricaoEstoque As String) As Boolean
        Try
            Dim TabelaHistorico As New DataTable
            Dim TabelaProduto As New DataTable
            Dim PrecoCusto As Double
            Dim PrecoVenda As Double
            ' Read from the product's fator_conversao. Sale-unit quantities are divided by it to
            ' give purchase-unit quantities, and a value at or below zero is replaced by 1 before
            ' any division.
            Dim FatorConversao As Double
            Dim EstoqueFatorCompraAtual As Double
            Dim EstoqueFatorCompraAtualstr As String
            Dim EstoqueFatorCompraAnterior As Double
            Dim EstoqueFatorCompraAnteriorstr As String
            Dim EstoqueFatorVendaAtual As Double
            Dim EstoqueFatorVendaAtualstr As String
            Dim EstoqueFatorVendaAnterior As Double
            Dim EstoqueFatorVendaAnteriorstr As String
            Dim QtdNormalstr As String
            Dim QtdNormal As Double
            Dim ValorRecebido As Double
            Dim FatorConversaoStr As String
            Dim QtdInformadaFatorCompra As String
            Dim QtdInformadaFatorVenda As String
            Dim CustoTotal As Double
            Dim VendaTotal As Double
            Dim ValorCusto As Double
            Dim EstoqueMinimoProduto As Double
            Dim PrecoAtual As Double
            Dim EstoqueMinimoVenda As Double
            Dim EstoqueDiferencaStr As String
            Dim EstoqueDiferenca As Double

            EstoqueDiferenca = 0
            CustoTotal = 0
            VendaTotal = 0
            ValorCusto = 0
            PrecoAtual = 0
            EstoqueMinimoVenda = 0
            EstoqueMinimoProduto = 0


            ' Fetches only the newest history row for this product, idloja and sector description:
            ' latest data first, then highest id among rows of that date. Its _atual balances are
            ' the starting point for this exit.
            TabelaHistorico = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where codigo_produto='" & EscapaValorSql(CodigoProduto) & "' and setor_estoque='" & EscapaValorSql(DescricaoEstoque) & "' and idloja='" & EscapaValorSql(IdLojaEntrada) & "' order by data desc ,id desc limit 0,1", 1, 30, True)

            ' With no earlier history the product starts from a zero balance, so a first exit of 3
            ' leaves a balance of -3.
            If (TabelaHistorico.Rows.Count > 0) Then
                EstoqueFatorVendaAtual = TabelaHistorico.Rows(0)("estoque_fator_venda_atual")
                EstoqueFatorVendaAtualstr = (EstoqueFatorVendaAtual)
                EstoqueFatorCompraAtual = TabelaHistorico.Rows(0)("estoque_fator_compra_atual")
                EstoqueFatorCompraAtualstr = (EstoqueFatorCompraAtual)
            Else

                EstoqueFatorVendaAtual = 0
                EstoqueFatorVendaAtualstr = (EstoqueFatorVendaAtual)
                EstoqueFatorCompraAtual = 0
                EstoqueFatorCompraAtualstr = (EstoqueFatorCompraAtual)

            End If
            ' The product must exist for this idloja and not be deleted. Otherwise nothing is
            ' inserted and the function still returns True.
            TabelaProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1, 30, True)
            If (TabelaProduto.Rows.Count > 0) Then
                EstoqueMinimoProduto = TabelaProduto.Rows(0)("qtd_estoque_minima")
                FatorConversao = TabelaProduto.Rows(0)("fator_conversao")
                FatorConversaoStr = TabelaProduto.Rows(0)("fator_conversao")
                ' QtdProduto arrives as text and is converted implicitly to Double. A non-numeric
                ' value throws, and the Catch turns that into False.
                QtdNormal = (QtdProduto)
                QtdNormalstr = (QtdNormal)
                ' Despite its name, EstoqueFatorVendaAnterior holds the balance after this exit
                ' and is written to the estoque_fator_venda_atual column, while the ...Atual
                ' variables go into the _anterior columns. Example: a balance of 10 and a quantity
                ' of 4 give 6.
                EstoqueFatorVendaAnterior = EstoqueFatorVendaAtual - QtdNormal
                EstoqueFatorVendaAnteriorstr = (EstoqueFatorVendaAnterior)
                ' Keeps the divisions below away from a zero or negative factor by treating the
                ' product as having no unit conversion.
                If (FatorConversao <= 0) Then
                    FatorConversao = 1
                End If
                ' Purchase-unit balance after the exit. With the example balance of 6 and a factor
                ' of 12 this is 0.5.
                EstoqueFatorCompraAnterior = (EstoqueFatorVendaAnterior) / FatorConversao
                EstoqueFatorCompraAnteriorstr = (EstoqueFatorCompraAnterior)
                QtdInformadaFatorVenda = QtdNormal
                ' The exited quantity in purchase units, e.g. 4 / 12 ≈ 0.333, later written with
                ' three decimals.
                QtdInformadaFatorCompra = QtdNormal / FatorConversao

                ' The DataBaseEstoque argument is overwritten here. The data column therefore gets
                ' the current date and time formatted by FormataDataMysql, not the caller's value.
                DataBaseEstoque = Date.Now
                DataBaseEstoque = FormataDataMysql(DataBaseEstoque)
                ' Unit cost per sale unit is the purchase price divided by the factor, e.g. 24 /
                ' 12 = 2. A price of zero or less gives a cost of 0.
                If CDbl(TabelaProduto.Rows(0)("preco_compra")) > 0 Then
                    ' calcula preço por pra rede
                    ValorCusto = CDbl(TabelaProduto.Rows(0)("preco_compra")) / FatorConversao
                Else
                    ValorCusto = 0
                End If
                'calcula custo total com base nas qtd Somadas do produto
                CustoTotal = ValorCusto * QtdNormal
                ' CustoTotal is the cost of the quantity leaving (2 × 4 = 8) and is stored as
                ' valor_operacao. VendaTotal is the cost of the remaining balance (2 × 6 = 12) and
                ' is stored as valor_estoque.
                VendaTotal = ValorCusto * EstoqueFatorVendaAnterior
                ' Distance of the new balance from the product's minimum stock, e.g. 6 − 5 = 1. A
                ' negative value means the balance is below the minimum.
                EstoqueDiferenca = EstoqueFatorVendaAnterior - EstoqueMinimoProduto

                ' Inserts one row with operador SAIDA and fator_venda fixed at 1. Text passes
                ' through EscapaValorSql and numbers through the MySQL formatting helpers, with
                ' quantities and balances at three decimals. NumeroFechamentoCaixa,
                ' NomeUsuarioAbertura and NomeFantasia are not parameters, so their values at call
                ' time go into the description and company columns.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_historico_estoque " &
                                  "(idloja,numero_caixa," &
                                  "codigo_operador,nome_operador,datahora," &
                                  "data,setor_operacao,numero_operacao," &
                                  "codigo_produto,descricao,grupo," &
                                  "subgrupo,preco_compra,preco_venda," &
                                  "und_venda," &
                                  "und_compra," &
                                  "fator_venda," &
                                  "fator_compra," &
                                  "estoque_fator_venda_anterior," &
                                  "estoque_fator_compra_anterior," &
                                  "qtdinformada_fator_venda," &
                                  "qtdinformada_fator_compra," &
                                  "estoque_fator_venda_atual," &
                                  "estoque_fator_compra_atual," &
                                  "idsetor_estoque,setor_estoque," &
                                  "operador," &
                                  "plano1_despesa,plano2_despesa,plano3_despesa,plano4_despesa," &
                                  "plano1_receita,plano2_receita,plano3_receita,plano4_receita," &
                                  "valor_unitario_compra,valor_unitario_venda,valor_estoque," &
                                  "descricao_operacao,valor_operacao,fantasia_empresa,estoque_minimo_venda,estoque_diferenca_venda,produto_estoque)" &
                                  " values " &
                                  "('" & EscapaValorSql(IdLojaEntrada) & "','" & EscapaValorSql(NumeroCaixaEstoque) &
                                  "','" & EscapaValorSql(CodigoOperadorEstque) & "','" & EscapaValorSql(NomeOperadorEstoque) & "','" & ObterDataHoraPadraoMysql() &
                                  "','" & DataBaseEstoque & "','" & EscapaValorSql(SetorOperacao) &
                                  "','" & EscapaValorSql(NumeroSetorOperacao) & "','" & EscapaValorSql(CodigoProduto) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("Descricao")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("Grupo")) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("SubGrupo")) & "','" & FormataMoedaMysql(TabelaProduto.Rows(0)("Preco_compra")) &
                                  "','" & FormataMoedaMysql(TabelaProduto.Rows(0)("valor_venda")) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("und_venda")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("Und_compra")) &
                                  "','" & "1" & "','" & FormataMoedaMysql3Casas(TabelaProduto.Rows(0)("fator_conversao")) &
                                  "','" & FormataMoedaMysql3Casas(EstoqueFatorVendaAtualstr) & "','" & FormataMoedaMysql3Casas(EstoqueFatorCompraAtualstr) &
                                  "','" & FormataMoedaMysql3Casas(QtdInformadaFatorVenda) & "','" & FormataMoedaMysql3Casas(QtdInformadaFatorCompra) &
                                  "','" & FormataMoedaMysql3Casas(EstoqueFatorVendaAnteriorstr) & "','" & FormataMoedaMysql3Casas(EstoqueFatorCompraAnteriorstr) &
                                  "','" & EscapaValorSql(IdEstoque) & "','" & EscapaValorSql(DescricaoEstoque) & "','" & "SAIDA" &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano1_compras")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano2_compras")) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano3_compras")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano4_compras")) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano1_vendas")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano2_vendas")) &
                                  "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano3_vendas")) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("plano4_vendas")) &
                                  "','" & FormataMoedaMysql(TabelaProduto.Rows(0)("preco_compra")) & "','" & FormataMoedaMysql(ValorCusto) &
                                  "','" & FormataMoedaMysql(VendaTotal) &
                                  "','" & EscapaValorSql("Fechamento de Caixa Nº: " & NumeroFechamentoCaixa & " Nº Caixa: " & NumeroCaixaEstoque & vbNewLine &
                                  "Estoque Saída: " & DescricaoEstoque & " Data Operação: " & Date.Now & " Data Estoque: " & DataBaseEstoque & vbNewLine & "Operador: " & NomeUsuarioAbertura) &
                                  "','" & FormataMoedaMysql(CustoTotal) &
                                  "','" & EscapaValorSql(NomeFantasia) &
                                  "','" & FormataMoedaMysql(EstoqueMinimoProduto) &
                                  "','" & FormataMoedaMysql(EstoqueDiferenca) & "','" & EscapaValorSql(TabelaProduto.Rows(0)("nao_visualizar")) & "')", 1, 30, True)
            End If
            ' True only means no exception occurred. It includes the case where the product was
            ' not found and no row was inserted.
            Return True
        Catch ex As Exception

            ' Any failure in the queries, conversions or insert ends here, and callers see only
            ' False.
            Return False
        End Try
    End Function
    'Alteração de estoque fichas tecnicas
    Private Function AlteracaoEstoqueFichaTecnica(ByVal CodigoProduto As String, ByVal QtdBaixaEstoque As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String, ByVal IdSetorEstoqueSaida As String, ByVal DescricaoSetorEstoque As String) As Boolean
        Try
            Dim SqlTabelaInsumoFichaTecnica As String
            Dim TabelaFichaTecnica As New Data.DataTable
            Dim cProduto As New cls_cadastro_produtos
            Dim TabelaFichaTecnicaCompra As New Data.DataTable
            Dim StrSql As String
            Dim ContTFT As Integer
            Dim CTFTcomp As Integer
            Dim Qtd As String
            Dim QtdInsumo As Double
            Dim QtdProdutoFT As Double
            '================================================================
            SqlTabelaInsumoFichaTecnica = "select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produtomaster='" & EscapaValorSql(CodigoProduto) & "'"
            ' Loads the master product's non-deleted technical-sheet lines. Each line gives a
            ' component in codigo_insumo and a qtd that is multiplied by the master quantity
            ' below.
            TabelaFichaTecnica = RealizaConecaoMysqlDinamicaDataTable(SqlTabelaInsumoFichaTecnica, 1, 30, True)

            If TabelaFichaTecnica.Rows.Count > 0 Then
                For ContTFT = 0 To TabelaFichaTecnica.Rows.Count - 1

                    ' cProduto is reused across iterations, so idloja and code are set again each
                    ' time before CarregaVariaveisProduto loads the component.
                    cProduto.IdLojaCadastro = IdLojaEntrada
                    cProduto.CodigoProduto = TabelaFichaTecnica.Rows(ContTFT)("codigo_insumo")
                    ' A component that fails to load is skipped, with no stock written and no call
                    ' to AlteracaoEstoqueErro.
                    If cProduto.CarregaVariaveisProduto Then
                        ' Components whose Producao flag is False are expanded through their own
                        ' technical sheet, one level only. Components flagged True are exited
                        ' directly in the Else branch.
                        If cProduto.Producao = False Then
                            StrSql = "select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produtomaster='" & EscapaValorSql(TabelaFichaTecnica.Rows(ContTFT)("codigo_insumo")) & "'"
                            TabelaFichaTecnicaCompra = RealizaConecaoMysqlDinamicaDataTable(StrSql, 1, 30, True)
                            If TabelaFichaTecnicaCompra.Rows.Count > 0 Then
                                For CTFTcomp = 0 To TabelaFichaTecnicaCompra.Rows.Count - 1
                                    QtdInsumo = TabelaFichaTecnicaCompra.Rows(CTFTcomp)("Qtd")
                                    QtdProdutoFT = TabelaFichaTecnica.Rows(ContTFT)("qtd")

                                    ' Multiplies both sheet amounts by the master quantity, e.g.
                                    ' 0.2 per component × 0.5 per master × 2 sold = 0.2. Qtd is a
                                    ' String, so the result becomes text and is parsed back by the
                                    ' direct function.
                                    Qtd = QtdInsumo * QtdProdutoFT * CDbl(QtdBaixaEstoque)

                                    If AlteracaoEstoqueProdutoDireto(TabelaFichaTecnicaCompra.Rows(CTFTcomp)("codigo_insumo"), Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorEstoqueSaida, DescricaoSetorEstoque) = False Then
                                        ' On failure, the error routine receives the master
                                        ' product code with the sub-component quantity, and the
                                        ' loop moves on to the next line.
                                        AlteracaoEstoqueErro(CodigoProduto, Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                    End If
                                Next
                            Else
                                ' A non-production component without a sheet of its own is exited
                                ' itself, e.g. 0.5 per master × 2 sold = 1.
                                QtdInsumo = TabelaFichaTecnica.Rows(ContTFT)("Qtd")
                                QtdProdutoFT = QtdBaixaEstoque

                                Qtd = QtdInsumo * QtdProdutoFT
                                If AlteracaoEstoqueProdutoDireto(TabelaFichaTecnica.Rows(ContTFT)("codigo_insumo"), Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorEstoqueSaida, DescricaoSetorEstoque) = False Then
                                    AlteracaoEstoqueErro(CodigoProduto, Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                End If
                            End If
                        Else

                            ' Production components are exited as they are, using the same
                            ' component × master quantity product.
                            QtdInsumo = TabelaFichaTecnica.Rows(ContTFT)("Qtd")
                            QtdProdutoFT = QtdBaixaEstoque
                            Qtd = QtdInsumo * QtdProdutoFT
                            If AlteracaoEstoqueProdutoDireto(TabelaFichaTecnica.Rows(ContTFT)("codigo_insumo"), Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorEstoqueSaida, DescricaoSetorEstoque) = False Then
                                AlteracaoEstoqueErro(CodigoProduto, Qtd, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                            End If
                        End If
                    End If
                Next
                ' Returns True once the sheet had lines, even if some component writes failed or
                ' were skipped. Rows already inserted stay in place.
                Return True
            Else
                ' False when the product has no technical-sheet lines, so nothing was exited.
                Return False
            End If
        Catch ex As Exception
            ' An exception partway through the loop returns False, but history rows inserted for
            ' earlier components remain.
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Called from AlteracaoEstoqueFichaTecnica when a component write returns False. It receives
    ''' the master product code rather than the component's code, and the component quantity in
    ''' QtdBaixaEstoque.
    ''' </summary>
    Private Sub AlteracaoEstoqueErro(ByVal CodigoProduto As String, ByVal QtdBaixaEstoque As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String)
        Try

        Catch ex As Exception
            ' Passes the Visual Basic Err number and description together with the exception to
            ' GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
End Module
