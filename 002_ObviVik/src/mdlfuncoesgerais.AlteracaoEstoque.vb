Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' With an empty DescricaoEstoque this lowers the stock stored on gw_produto. Otherwise it only
    ''' appends a sector movement to gw_historico_estoque and leaves gw_produto unchanged. It
    ''' returns True also when no product row matches and nothing is written.
    ''' </summary>
    Private Function AlteracaoEstoqueProdutoDireto(ByVal CodigoProduto As String, ByVal QtdProduto As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String, ByVal IdEstoque As String, ByVal DescricaoEstoque As String) As Boolean
        Try
            Dim DtCadastroProduto As New DataTable
            Dim DtUltimoEstoqueSetor As New DataTable

            Dim FatorConversao As Double
            Dim QtdEstoqueBrutaAtual As Double
            Dim QtdEstoqueFatorAtual As Double
            Dim QtdEstoqueFatorAntes As Double
            Dim QtdEstoqueBrutaDepois As Double
            Dim QtdEstoqueFatorDepois As Double

            Dim StrFatorConversao As String
            Dim StrQtdEstoqueBrutaAtual As String
            Dim StrQtdEstoqueFatorAtual As String
            Dim StrQtdEstoqueFatorAntes As String
            Dim StrQtdestoqueFatorDepois As String
            Dim StrQtdEstoqueBrutaDepois As String
            Dim QtdInformadaFatorCompra As Double = 0
            Dim QtdInformadaFatorVenda As Double = 0
            Dim StrQtdInformadaFatorVenda As String
            Dim StrQtdInformadaFatorCompra As String
            If DescricaoEstoque = "" Then
                DtCadastroProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & TextoMysql(IdLojaEntrada) & "' and codigo='" & TextoMysql(CodigoProduto) & "'", 1)
                If DtCadastroProduto.Rows.Count > 0 Then
                    'SE EXISTE O PRODUTO CADASTRADO
                    '*************************************************
                    'CARREGA O ULTIMO ESTOQUE PARA PREPARAR A SAIDA
                    QtdEstoqueBrutaAtual = DtCadastroProduto.Rows(0)("qtd_estoque_bruta")
                    StrQtdEstoqueBrutaAtual = QtdEstoqueBrutaAtual
                    QtdEstoqueFatorAtual = DtCadastroProduto.Rows(0)("qtd_estoque_fator")
                    StrQtdEstoqueFatorAtual = QtdEstoqueFatorAtual
                    FatorConversao = DtCadastroProduto.Rows(0)("fator_conversao")
                    StrFatorConversao = FatorConversao

                    'PREPARAR CALCULO DE SAIDA******************************
                    If 1 > 0 Then  'RN - Calcula, assumindo que a unidade do pai é a unidade de EstoqueBruto.  
                        'Ex.: Gera doses na qtd_fator e alimenta qtd_estoque_bruta com fatores inteiros
                        QtdInformadaFatorVenda = CDbl(QtdProduto)
                        StrQtdInformadaFatorVenda = QtdInformadaFatorVenda

                        '---[Calcula o estoque fator]
                        QtdEstoqueFatorDepois = QtdEstoqueFatorAtual - (QtdInformadaFatorVenda * FatorConversao)  'BAIXA OS FILHOS
                        StrQtdestoqueFatorDepois = QtdEstoqueFatorDepois
                        '---[Calcula a quantidade de fatores a remeter ao estoque inteiro]
                        QtdEstoqueBrutaDepois = QtdEstoqueBrutaAtual - QtdInformadaFatorVenda  'REMETE O PAI
                        StrQtdEstoqueBrutaDepois = QtdEstoqueBrutaDepois

                        ' This value is the entered quantity and is logged as
                        ' qtdinformada_fator_venda. The names of the "Antes" variables do not
                        ' match the columns they fill.
                        StrQtdEstoqueFatorAntes = QtdInformadaFatorVenda
                        ' Here the purchase-unit quantity is multiplied by the factor, while the
                        ' sector branches divide by it. For example, 2 × 10 = 20 here, against 2 /
                        ' 10 = 0.2 there.
                        StrQtdInformadaFatorCompra = QtdInformadaFatorVenda * FatorConversao
                        'FIM DO CALCULO DE SAIDA******************************
                        'ATUALIZAR O CADASTRO DO PRODUTO COM O ESTOQUE JÁ CALCULADO

                        RealizaConecaoMysqlDinamicaDataTable("update gw_produto set qtd_estoque_bruta=qtd_estoque_bruta-'" & FormataMoedaMysql3Casas(StrQtdInformadaFatorVenda) & "',qtd_estoque_fator=qtd_estoque_fator-'" & FormataMoedaMysql3Casas(StrQtdInformadaFatorCompra) & "',codigo_operador='" & TextoMysql(CodigoOperadorEstque) & "',nome_operador='" & TextoMysql(NomeOperadorEstoque) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & TextoMysql(IdLojaEntrada) & "' and codigo='" & TextoMysql(CodigoProduto) & "'", 1)
                        'GRAVA UMA OPERAÇÃO NO LOG DE MOVIMENTAÇÃO DE ESTOQUE **************************
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual) values ('" & TextoMysql(IdLojaEntrada) & "','" & TextoMysql(NumeroCaixaEstoque) & "','" & TextoMysql(CodigoOperadorEstque) & "','" & TextoMysql(NomeOperadorEstoque) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoMysql(DataBaseEstoque) & "','" & TextoMysql(SetorOperacao) & "','" & TextoMysql(NumeroSetorOperacao) & "','" & TextoMysql(CodigoProduto) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Descricao")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Grupo")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("SubGrupo")) & "','" & FormataMoedaMysql((DtCadastroProduto.Rows(0)("Preco_compra"))) & "','" & FormataMoedaMysql((DtCadastroProduto.Rows(0)("valor_venda"))) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("und_venda")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Und_compra")) & "','" & "1" & "','" & FormataMoedaMysql3Casas((DtCadastroProduto.Rows(0)("fator_conversao"))) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAntes) & "','" & FormataMoedaMysql3Casas(StrQtdInformadaFatorCompra) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaDepois) & "','" & FormataMoedaMysql3Casas(StrQtdestoqueFatorDepois) & "')", 1)
                        ''FIM DO LOG **************

                    End If
                End If

            Else
                'CARREGAR O ESTOQUE ATUAL DO SETOR ESTOQUE 

                DtUltimoEstoqueSetor = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where codigo_produto='" & TextoMysql(CodigoProduto) & "' and setor_estoque='" & TextoMysql(DescricaoEstoque) & "' and idloja='" & TextoMysql(IdLojaEntrada) & "' order by id desc limit 0,1", 1)
                ' The sector balance is kept only in gw_historico_estoque. The newest row (highest
                ' id) for this product, sector and store is the base for the next deduction, and
                ' each insert here becomes the base for the one after it.
                If DtUltimoEstoqueSetor.Rows.Count > 0 Then
                    'o SETOR JÁ TEM ESTOQUE E O ULTIMO ESTOQUE SERVIRÁ DE BASE PARA O CALCULO
                    QtdEstoqueBrutaAtual = DtUltimoEstoqueSetor.Rows(0)("estoque_fator_venda_atual")
                    StrQtdEstoqueBrutaAtual = QtdEstoqueBrutaAtual

                    QtdEstoqueFatorAtual = DtUltimoEstoqueSetor.Rows(0)("estoque_fator_compra_atual")
                    StrQtdEstoqueFatorAtual = QtdEstoqueFatorAtual
                    'ENCONTRAR O CADASTRO DO PRODUTO
                    DtCadastroProduto = Nothing
                    DtCadastroProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & TextoMysql(IdLojaEntrada) & "' and codigo='" & TextoMysql(CodigoProduto) & "'", 1)
                    If DtCadastroProduto.Rows.Count > 0 Then
                        'SE EXISTE O PRODUTO CADASTRADO
                        '*************************************************
                        'CARREGA O FATOR DE CONVERSAO DO PRODUTO
                        FatorConversao = DtCadastroProduto.Rows(0)("fator_conversao")
                        StrFatorConversao = DtCadastroProduto.Rows(0)("fator_conversao")
                    Else
                        'SE O PRODUTO NÃO ESTÁ CADASTRADO   
                        DtCadastroProduto = DtUltimoEstoqueSetor
                        FatorConversao = 1
                        StrFatorConversao = "1"
                    End If

                    'PREPARAR CALCULO DE SAIDA******************************
                    QtdInformadaFatorCompra = CDbl(QtdProduto)
                    StrQtdInformadaFatorVenda = QtdInformadaFatorCompra

                    '---[Calcula o estoque UND VENDA]
                    QtdEstoqueBrutaDepois = QtdEstoqueBrutaAtual - QtdInformadaFatorCompra
                    StrQtdEstoqueBrutaDepois = QtdEstoqueBrutaDepois

                    'ASSUMIR A UNIDADE DE COMPRA E O FATOR DE VENDA COMO PARAMETROS DA CONTA

                    If FatorConversao <= 0 Then
                        FatorConversao = 1
                    End If
                    '---[Calcula o estoque und compra]
                    QtdEstoqueFatorDepois = QtdEstoqueBrutaDepois / FatorConversao
                    StrQtdestoqueFatorDepois = QtdEstoqueFatorDepois
                    StrQtdEstoqueFatorAntes = QtdInformadaFatorCompra
                    StrQtdInformadaFatorCompra = QtdInformadaFatorCompra / FatorConversao
                    'FIM DO CALCULO DE SAIDA******************************

                    'ATENÇÃO O VALOR NÃO VAI PARA O ULTIMO ESTOQUE PORQUE TEREMOS QUE CALCULA O ESTOQUE DE DIFERENTES PRODUTOS NO SETOR
                    'GRAVA UMA OPERAÇÃO NO LOG DE MOVIMENTAÇÃO DE ESTOQUE **************************
                    'A QTD DE ESTOQUE INTEIRO É O ESTOQUE DA UNIDADE DE COMPRA
                    'A QTD DE ESTOQUE FATOR É O ESTOQUE DA UNIDADE DE VENDA (DOSE, FATIA ETC.)
                    '****************************================
                    DataBaseEstoque = Date.Now
                    DataBaseEstoque = FormataDataMysql(DataBaseEstoque)
                    ' Sale price and fator_compra are copied from the previous sector row, not
                    ' from the product record. The operador column is always "SAIDA".
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual,idsetor_estoque,setor_estoque,operador) values ('" & TextoMysql(IdLojaEntrada) & "','" & TextoMysql(NumeroCaixaEstoque) & "','" & TextoMysql(CodigoOperadorEstque) & "','" & TextoMysql(NomeOperadorEstoque) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoMysql(DataBaseEstoque) & "','" & TextoMysql(SetorOperacao) & "','" & TextoMysql(NumeroSetorOperacao) & "','" & TextoMysql(CodigoProduto) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Descricao")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Grupo")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("SubGrupo")) & "','" & FormataMoedaMysql((DtCadastroProduto.Rows(0)("Preco_compra"))) & "','" & FormataMoedaMysql((DtUltimoEstoqueSetor.Rows(0)("preco_venda"))) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("und_venda")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Und_compra")) & "','" & "1" & "','" & FormataMoedaMysql((DtUltimoEstoqueSetor.Rows(0)("fator_compra"))) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAntes) & "','" & FormataMoedaMysql3Casas(StrQtdInformadaFatorCompra) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaDepois) & "','" & FormataMoedaMysql3Casas(StrQtdestoqueFatorDepois) & "','" & TextoMysql(IdEstoque) & "','" & TextoMysql(DescricaoEstoque) & "','" & "SAIDA" & "')", 1)
                    ''FIM DO LOG **************
                Else
                    'O SETOR NÃO TEM MOVIMETNAÇÃO 
                    DtCadastroProduto = Nothing
                    DtCadastroProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & TextoMysql(IdLojaEntrada) & "' and codigo='" & TextoMysql(CodigoProduto) & "'", 1)
                    ' When the product record is missing here, nothing is written and the function
                    ' still returns True.
                    If DtCadastroProduto.Rows.Count > 0 Then
                        'SE EXISTE O PRODUTO CADASTRADO disponível para seleção
                        '*************************************************
                        'CARREGA O ESTOQUE DO PRODUTO NO SETOR PARA PREPARAR A MOVIMENTAÇÃO ****************************
                        QtdEstoqueFatorAtual = 0
                        StrQtdEstoqueFatorAtual = QtdEstoqueFatorAtual
                        QtdEstoqueBrutaAtual = 0
                        StrQtdEstoqueBrutaAtual = QtdEstoqueBrutaAtual

                        FatorConversao = DtCadastroProduto.Rows(0)("fator_conversao")
                        StrFatorConversao = DtCadastroProduto.Rows(0)("fator_conversao")

                        'PREPARAR CALCULO DE SAIDA******************************
                        QtdInformadaFatorCompra = CDbl(QtdProduto)
                        StrQtdInformadaFatorVenda = QtdInformadaFatorCompra

                        '---[Calcula o estoque und venda]
                        QtdEstoqueBrutaDepois = QtdEstoqueBrutaAtual - QtdInformadaFatorCompra
                        StrQtdEstoqueBrutaDepois = QtdEstoqueBrutaDepois

                        If FatorConversao <= 0 Then
                            FatorConversao = 1
                        End If
                        '---[Calcula o estoque und compra]
                        QtdEstoqueFatorDepois = QtdEstoqueBrutaDepois / FatorConversao
                        StrQtdestoqueFatorDepois = QtdEstoqueFatorDepois
                        StrQtdEstoqueFatorAntes = QtdInformadaFatorCompra
                        StrQtdInformadaFatorCompra = QtdInformadaFatorCompra / FatorConversao
                        'FIM DO CALCULO DE SAIDA******************************

                        'ATENÇÃO O VALOR NÃO VAI PARA O ULTIMO ESTOQUE PORQUE TEREMOS QUE CALCULA O ESTOQUE DE DIFERENTES PRODUTOS NO SETOR

                        'GRAVA UMA OPERAÇÃO NO LOG DE MOVIMENTAÇÃO DE ESTOQUE **************************
                        'A QTD DE ESTOQUE INTEIRO É O ESTOQUE DA UNIDADE DE COMPRA
                        'A QTD DE ESTOQUE FATOR É O ESTOQUE DA UNIDADE DE VENDA (DOSE, FATIA ETC.)
                        '****************************================
                        DataBaseEstoque = Date.Now
                        DataBaseEstoque = FormataDataMysql(DataBaseEstoque)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_historico_estoque (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data,setor_operacao,numero_operacao,codigo_produto,descricao,grupo,subgrupo,preco_compra,preco_venda,und_venda,und_compra,fator_venda,fator_compra,estoque_fator_venda_anterior,estoque_fator_compra_anterior,qtdinformada_fator_venda,qtdinformada_fator_compra,estoque_fator_venda_atual,estoque_fator_compra_atual,idsetor_estoque,setor_estoque,operador) values ('" & TextoMysql(IdLojaEntrada) & "','" & TextoMysql(NumeroCaixaEstoque) & "','" & TextoMysql(CodigoOperadorEstque) & "','" & TextoMysql(NomeOperadorEstoque) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoMysql(DataBaseEstoque) & "','" & TextoMysql(SetorOperacao) & "','" & TextoMysql(NumeroSetorOperacao) & "','" & TextoMysql(CodigoProduto) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Descricao")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Grupo")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("SubGrupo")) & "','" & FormataMoedaMysql((DtCadastroProduto.Rows(0)("Preco_compra"))) & "','" & FormataMoedaMysql((DtCadastroProduto.Rows(0)("valor_venda"))) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("und_venda")) & "','" & TextoMysql(DtCadastroProduto.Rows(0)("Und_compra")) & "','" & "1" & "','" & FormataMoedaMysql3Casas((DtCadastroProduto.Rows(0)("fator_conversao"))) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAtual) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueFatorAntes) & "','" & FormataMoedaMysql3Casas(StrQtdInformadaFatorCompra) & "','" & FormataMoedaMysql3Casas(StrQtdEstoqueBrutaDepois) & "','" & FormataMoedaMysql3Casas(StrQtdestoqueFatorDepois) & "','" & TextoMysql(IdEstoque) & "','" & TextoMysql(DescricaoEstoque) & "','" & "SAIDA" & "')", 1)
                        ''FIM DO LOG **************

                    End If
                End If
            End If

            '*************************************
            'CONCLUI O CODIGO COM SUCESSO
            Return True
        Catch ex As Exception
            ' Any exception, including a DBNull or non-numeric value met by a cast above, ends
            ' here and returns False. This function opens no transaction of its own.
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' A composite product is deducted through its recipe rows: each ingredient loses Qtd times the
    ''' sold quantity in the same store and sector.
    ''' </summary>
    Private Function AlteracaoEstoqueFichaTecnica(ByVal CodigoProduto As String, ByVal QtdBaixaEstoque As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String, IdSetorEstoqueSaida As String, DescricaoSetorEstoque As String) As Boolean

        Try
            Dim DtFichastecnicas As New DataTable

            'PROCURAR E ATUALIZAR CADA ITEM DA FICHA OU COMPOSIÇÃO

            '*************************************
            DtFichastecnicas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoMysql(IdLojaEntrada) & "' and codigo_produtomaster='" & TextoMysql(CodigoProduto) & "'", 1)
            ' False is returned both when the product has no recipe rows and when an exception
            ' occurs, so a caller cannot tell these apart from the result alone.
            If DtFichastecnicas.Rows.Count > 0 Then
                Dim QtdInsumo As Double
                Dim QtdProduto As Double
                Dim QtdAbater As String

                For i As Integer = 0 To DtFichastecnicas.Rows.Count - 1
                    '----[CALCULA QUANTOS INSUMOS DESTE ITEM SERAO SUBTRAIDOS DO ESTOQUE]----
                    'QUANTIDADE EM CADA ITEM DA FICHA 
                    QtdInsumo = DtFichastecnicas.Rows(i)("Qtd")
                    ' QtdBaixaEstoque is converted from String to Double implicitly. Text that is
                    ' not numeric raises an exception and the function returns False.
                    QtdProduto = QtdBaixaEstoque   'QUANTIDADE VENDIDA BAIXADA DO ITEM COMPOSTO
                    ' For example, a recipe Qtd of 0.2 with 3 sold gives 0.6. The Double is turned
                    ' into a string here and parsed back with CDbl, both in the current culture.
                    QtdAbater = QtdInsumo * QtdProduto 'QUANTIDADE A SER E BAIXADA DO ITEM NESTA ITERAÇÃO COM A FICHA TECNICA

                    '-----[DIMINUI O ESTOQUE DO INSUMO E GRAVA NO LOG]-----
                    If AlteracaoEstoqueProdutoDireto(DtFichastecnicas.Rows(i)("codigo_insumo"), QtdAbater, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorEstoqueSaida, DescricaoSetorEstoque) = False Then
                        'SALVA O ERRO INTERNO
                        Call AlteracaoEstoqueErro(CodigoProduto, QtdAbater, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                        'NÃO CONSIDERA ERRO PARA ABATER O RESTO DA FICHA
                    End If

                Next
                'CONCLUI O PROCESSOCOM SUCESSO
                Return True
            Else
                'ITEM NÃO TEM FICHA TECNICA (PODEM NÃO TER)
                Return False
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    Private Sub AlteracaoEstoqueErro(ByVal CodigoProduto As String, ByVal QtdBaixaEstoque As String, ByVal IdLojaEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal DataBaseEstoque As String, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String)
        Try

        Catch ex As Exception

            Call GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string. EscapeString escapes quotes
    ''' and backslashes so the value can sit inside the single-quoted literals these queries build.
    ''' </summary>
    Private Function TextoMysql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function

End Module
