Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Net.Mail


Partial Module mdlfuncoesgerais
    Public Function VendasIncluiProduto(ByVal CodigoProduto As String, ByVal QtdProduto As String, _
ByVal TotalProduto As String, ByVal NumeroPedido As String, _
 ByVal StrSenhaProduto As String, ByVal SetorVenda As String, _
ByVal DescontoProduto As String, _
  Optional ByVal PedidoFinalizado As String = "0", _
 Optional ByVal PedidoImpresso As String = "0") As Boolean
        Try


            Dim NumeroAleatorio As Integer = GeraNumeroRandow()
            Dim dtProdutos As New DataTable
            If (Not IsNumeric(DescontoProduto)) Then
                DescontoProduto = "0"

            End If
            'zerando os valores abaixo
            If (DescontoProduto > 0) Then
                'codigo que exclui o valor do desconto anterior
                RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where numero_pedido='" & NumeroPedido & "' and excluido=0", 1)
                DescontoProduto = "0"
            End If
            If (Not IsNumeric(IdProdutoMontagem)) Then
                IdProdutoMontagem = "0"
            End If
            If (Not IsNumeric(IdClienteCadastro)) Then
                IdClienteCadastro = "0"
            End If
            If (Not IsNumeric(CodigoAtendente)) Then
                CodigoAtendente = CodigoUsuarioAbertura
                NomeAtendente = NomeUsuarioAbertura
            End If

            Dim ValorServico As String = "0"

            Dim NumeroPedidoCouvert As String = "0"
            Dim dtMesa As New DataTable
            Dim StatusImpressao As String = ""
            Dim NomeCliente As String = ""
            Dim NomeEmissor As String = ""
            Dim strBuscaProd = "select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & CodigoProduto & "'"
            dtProdutos = RealizaConecaoMysqlDinamicaDataTable(strBuscaProd, 1)
            If (dtProdutos.Rows.Count > 0) Then
                Select Case ModuloVendaGeral
                    Case = "BALCAO"
                        Dim strInclui As String = "insert into gw_balcao_temp (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,subtotal,total,numero_pedido,cooecf,status_ecf,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,senha,unidade,modulo,datavenda,id_master,codigo_cliente) values ('" & MdlLicenca.Idloja & "','" & MdlLicenca.NumeroCaixa & "','" & CodigoProduto & "','" & (dtProdutos.Rows(0).Item("descricao")) & "','" & StrObsProdutoLancamento & "','" & (dtProdutos.Rows(0).Item("Grupo")) & "','" & (dtProdutos.Rows(0).Item("SubGrupo")) & "','" & (dtProdutos.Rows(0).Item("impressao")) & "','" & FormataMoedaMysql((dtProdutos.Rows(0).Item("valor_venda"))) & "','" & FormataMoedaMysql3Casas(QtdProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & NumeroPedido & "','" & "" & "','" & "" & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & StrSenhaProduto & "','" & (dtProdutos.Rows(0).Item("und_venda")) & "','" & SetorVenda & "','" & ObterDataAtualPadraoMysql() & "','" & IdProdutoMontagem & "','" & IdClienteCadastro & "')"
                        RealizaConecaoMysqlDinamicaDataTable(strInclui, 1)


                    Case = "CARTAO", "MESA"
                        If Not IsNumeric(TotalProduto) Then
                            TotalProduto = (CDbl(dtProdutos.Rows(0).Item("valor_venda"))) * CDbl(QtdProduto)
                        End If
                        If StrCobrarServico = "1" Then
                            If (dtProdutos.Rows(0).Item("cobrar_servico")) = "1" Then
                                ValorServico = CalculaPorcentagemValorReal(TotalProduto, ValorServicoCobrar)
                            Else
                                ValorServico = "0"
                            End If
                        Else
                            ValorServico = "0"

                        End If
                        If Not IsNumeric(DestinoMesaCartao) Then
                            DestinoMesaCartao = "0"
                        End If

                        Dim strInclui As String = "insert into gw_mov_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,subtotal,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,unidade,modulo,datavenda,codigo_atendente,nome_atendente,mesa,servico,finalizado,idclientecontrole_clube,numeromatriculacontrole_clube,nomeclientecontrole_clube,clube_iddependente,entrega_mesa,id_master,impressa) values ('" & MdlLicenca.Idloja & "','" & MdlLicenca.NumeroCaixa & "','" & CodigoProduto & "','" & (dtProdutos.Rows(0).Item("descricao")) & "','" & StrObsProdutoLancamento & "','" & (dtProdutos.Rows(0).Item("grupo")) & "','" & (dtProdutos.Rows(0).Item("subgrupo")) & "','" & (dtProdutos.Rows(0).Item("impressao")) & "','" & FormataMoedaMysql((dtProdutos.Rows(0).Item("valor_venda"))) & "','" & FormataMoedaMysql3Casas(QtdProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & NumeroPedido & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & (dtProdutos.Rows(0).Item("und_venda")) & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoAtendente & "','" & NomeAtendente & "','" & MesaCartaoInformadoTeclado & "','" & FormataMoedaMysql(ValorServico) & "','" & PedidoFinalizado & "','" & NumeroPedidoCouvert & "','" & StatusImpressao & "','" & NomeCliente & "','" & NomeEmissor & "','" & DestinoMesaCartao & "','" & IdProdutoMontagem & "','" & PedidoImpresso & "')"
                        RealizaConecaoMysqlDinamicaDataTable(strInclui, 1)

                    Case = "DELIVERY"


                End Select
            Else
                MsgBox("Produto não foi encontrado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try


    End Function
    Function GeraSenhaBalcaoVenda() As Boolean
        Try
            Dim NumeroAleatorio As Integer = GeraNumeroRandow()
            Dim dtSenha As New DataTable
            Dim strInsereSenha As String = "insert into gw_balcao_senha (numero_caixa,idloja) values ('" & MdlLicenca.NumeroCaixa & "','" & MdlLicenca.Idloja & "')"
            RealizaConecaoMysqlDinamicaDataTable(strInsereSenha, 1)
            Dim StrBuscaSenha As String = "select id from gw_balcao_senha where numero_caixa='" & MdlLicenca.NumeroCaixa & "' and idloja='" & MdlLicenca.Idloja & "' order by id desc limit 0,1"
            dtSenha = RealizaConecaoMysqlDinamicaDataTable(StrBuscaSenha, 1)
            If dtSenha.Rows.Count > 0 Then
                SenhaBalcaoVenda = (dtSenha.Rows(0).Item("id"))
                Dim StrExcluiSenhas As String = "delete from gw_balcao_senha where id<'" & SenhaBalcaoVenda & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and idloja='" & MdlLicenca.Idloja & "'"
                RealizaConecaoMysqlDinamicaDataTable(StrExcluiSenhas, 1)
                Return True
            Else
                SenhaBalcaoVenda = ""
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    Public Function VendasDeOlhoImposto(ByVal NumeroPedidoOlho As String, ByVal ModuloVenda As String) As Boolean
        Dim NumeroAleatorio As Integer = GeraNumeroRandow()
        Dim NumeroAleatorio1 As Integer = GeraNumeroRandow()
        Dim NumeroAleatorio2 As Integer = GeraNumeroRandow()
        Try

            Dim StrSql As String = ""
            Dim ImpostoFederal As Double = 0
            Dim ImpostoEstadual As Double = 0
            Dim ChaveIbpt As String = ""
            Dim Dtvendas As New DataTable
            Dim DtProd As New DataTable
            Dim DtIbpt As New DataTable
            Select Case ModuloVenda
                Case = "BALCAO"
                    StrSql = "select * from gw_balcao_temp where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & NumeroPedidoOlho & "'"
                Case = "CARTAO", "MESA"
                Case = "DELIVERY"


            End Select
            Dtvendas = RealizaConecaoMysqlDinamicaDataTable(StrSql, 1)
            If Dtvendas.Rows.Count > 0 Then
                For aa2 = 0 To Dtvendas.Rows.Count - 1
                    DtProd = RealizaConecaoMysqlDinamicaDataTable("select codigo_ncm from gw_produto where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and codigo='" & (Dtvendas.Rows(aa2).Item("codigo_produto")) & "'", 1)
                    If DtProd.Rows.Count > 0 Then
                        'se o produto foi encontrado no banco de dados,busca agora o imposto
                        DtIbpt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_ncm_ibpt where ncm='" & (DtProd.Rows(0).Item("codigo_ncm")) & "'", 1)
                        If DtIbpt.Rows.Count > 0 Then
                            ImpostoFederal = ImpostoFederal + CalculaPorcentagemValorReal((Dtvendas.Rows(aa2).Item("total")), (DtIbpt.Rows(0).Item("federal_nacional")))

                            ImpostoEstadual = ImpostoEstadual + CalculaPorcentagemValorReal((Dtvendas.Rows(aa2).Item("total")), (DtIbpt.Rows(0).Item("estadual")))
                            ChaveIbpt = (DtIbpt.Rows(0).Item("chave"))
                        End If
                    Else
                        MsgBox("Não foi possível selecionar o produto: " & RsTab(NumeroAleatorio).Item("codigo_produto") & ", para geração do imposto DE OLHO NO IMPOSTO,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")


                        Return False

                    End If

                Next
            Else

                MsgBox("Não foi possível selecionar os produtos para geração do DE OLHO NO IMPOSTO,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")


                Return False

            End If
            EcfDeOlhoImposto = "Trib aprox R$: " & FormataMoedaBrasil2CasasDecimais(ImpostoFederal) & " Federal e " & FormataMoedaBrasil2CasasDecimais(ImpostoEstadual) & " Estadual" & vbCrLf
            EcfDeOlhoImposto = EcfDeOlhoImposto & "Fonte: IBPT/FECOMERCIO SP " & ChaveIbpt

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
    Public Function GeraNumeroRandow() As Integer
        Try
            If listNumeroAleatorio.Count <= 0 Then
                listNumeroAleatorio.Clear()
                For aa As Integer = 1 To 2
                    listNumeroAleatorio.Add(aa)
                Next

            End If
            Dim NumeroTirado = listNumeroAleatorio.Count
            listNumeroAleatorio.RemoveAt(0)
            If listNumeroAleatorio.Count <= 0 Then
                listNumeroAleatorio.Clear()
                For aa As Integer = 1 To 2
                    listNumeroAleatorio.Add(aa)
                Next

            End If
            Return NumeroTirado
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return 0
        End Try
    End Function
    Public Function GravaQtdPessoasMovimento(ByVal QtdPessoas As String, ByVal NumeroPedidoPessoas As String, _
    ByVal ModuloPessoas As String) As Boolean
        Try
            Dim NumeroAleatorio As Integer = GeraNumeroRandow()
            Dim strgrava As String = "insert into gw_numeropessoas (idloja,data_base,numero_fechamento,numero_pedido,modulo,periodo,numero_caixa,codigo_operador,nome_operador,qtd) values ('" & MdlLicenca.Idloja & "','" & DataBaseMovimentoCaixa & "','" & NumeroFechamentoCaixa & "','" & NumeroPedidoPessoas & "','" & ModuloPessoas & "','" & PeriodoCaixa & "','" & MdlLicenca.NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & QtdPessoas & "')"
            RealizaConecaoMysqlDinamicaDataTable(strgrava, 1)
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function
End Module
