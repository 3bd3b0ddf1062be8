Imports DevExpress.XtraEditors
Imports System.Security.Cryptography
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports ACBrFramework.NFe
Imports DevExpress.Data.Filtering
Imports ACBrFramework
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

#Region "Variaveis Publicas"
#End Region


    Public Function VendasIncluiProduto(CodigoProduto As String, QtdProduto As String, TotalProduto As String, NumeroPedido As String, StrSenhaProduto As String, SetorVenda As String, DescontoProduto As String, Optional PedidoFinalizado As String = "0", Optional PedidoImpresso As String = "0", Optional NumeroControleDelivery As String = "0") As Boolean

        Try
            Dim j As Integer = GeraNumeroRandow()

            'REALIZA A CHECAGEM DO PRODUTO INFORMADO
            Dim dtitem As New DataTable

            If Not IsNumeric(DescontoProduto) Then
                DescontoProduto = "0"
            End If

            'SE O DESCONTO PARA O PRODUTO AINDA NÂO FOI REMOVIDO,REMOVE PARA GERAR UM DESCONTO ATUALIZADO POSTERIORMENTE
            If DescontoProduto > 0 Then
                'EXCLUI O DESCONTO DE CASO A VENDA TENHA SIDO ALTERADA
                RealizaConecaoMysqlDinamicaDataTable("update gw_desconto_produto set excluido=1 where numero_pedido='" & NumeroPedido & "' and excluido=0", 1, 30, True)

                DescontoProduto = "0"
            End If

            If Not IsNumeric(IdProdutoMontagem) Then
                IdProdutoMontagem = "0"
            End If

            'DEFINE STRING DO CLIENTE DELIVERY
            If Not IsNumeric(IdClienteCadastro) Then
                IdClienteCadastro = "0"
            End If

            If Not IsNumeric(CodigoAtendente) Then
                CodigoAtendente = CodigoUsuarioAbertura
                NomeAtendente = NomeUsuarioAbertura
            End If

            Dim ValorServico As String = "0"

            Dim dtstatusmesas As New DataTable

            Dim Cancelado As String = "0"
            Dim CodigoOperadorCancelamento As String = ""
            Dim OperadorCancelamento As String = ""
            Dim JustificativaCancelamento As String = ""
            'VARIAVEIS PARA CONTROLE DE PREÇOS POR TABELAS DE PREÇOS

            Dim objtabela As New cls_tabela_preco
            Dim ValorUnitarioPreco As Double = 0
            objtabela.IdLojaCadadastro = Idloja

            'BUSCA O PRODUTO INFORMADO
            Dim DtProduto As DataTable
            DtProduto = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & MySqlHelper.EscapeString(CodigoProduto & "") & "'", 1, 30, True)

            If DtProduto.Rows.Count > 0 Then
                ValorUnitarioPreco = DtProduto.Rows(0).Item("valor_venda")

                'REALIZA VERIFICAÇÃO PARA OBTER O PREÇO DE ACORDO COM AS TABELAS DE PREÇOS EXISTENTES
                If ModuloVendaGeral = "DELIVERY" Then
                    'VERIFICA SE EXISTE TBL DE PREÇO PARA DELIVERY
                    If ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 And ConfiguracaoSistema.Vendas.DeliveryNomeTabela <> "" Then
                        'OBTEM O PREÇO DO PRODUTO NA TABELA
                        objtabela.NumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela
                        objtabela.Titulo = ConfiguracaoSistema.Vendas.DeliveryNomeTabela

                        Try
                            ValorUnitarioPreco = objtabela.CalculaValorUnitario(DtProduto.Rows(0).Item("codigo"))
                            objtabela = Nothing
                        Catch ex As Exception
                            objtabela = Nothing

                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")

                            Return False
                        End Try
                    End If
                End If

                If Not IsNumeric(TotalProduto) Then
                    TotalProduto = ValorUnitarioPreco * QtdProduto
                End If


                'VERIFICA O MODULO E ATUALIZA A TABELA DE ACORDO COM O MESMO
                Select Case ModuloVendaGeral
                    Case "BALCAO"
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_temp (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,subtotal,total,numero_pedido,cooecf,status_ecf,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,senha,unidade,modulo,datavenda,id_master,codigo_cliente) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoProduto & "','" & MySqlHelper.EscapeString(DtProduto.Rows(0).Item("descricao").ToString()) & "','" & MySqlHelper.EscapeString(StrObsProdutoLancamento & "") & "','" & DtProduto.Rows(0).Item("Grupo") & "','" & DtProduto.Rows(0).Item("SubGrupo") & "','" & DtProduto.Rows(0).Item("impressao") & "','" & FormataMoedaMysql(DtProduto.Rows(0).Item("valor_venda")) & "','" & FormataMoedaMysql3Casas(QtdProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & NumeroPedido & "','" & "" & "','" & "" & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & StrSenhaProduto & "','" & DtProduto.Rows(0).Item("und_venda") & "','" & SetorVenda & "','" & ObterDataAtualPadraoMysql() & "','" & IdProdutoMontagem & "','" & IdClienteCadastro & "')", 1, 30, True)
                    Case "CARTAO", "MESA"

                        If Not IsNumeric(TotalProduto) Then
                            TotalProduto = DtProduto.Rows(0).Item("valor_venda") * QtdProduto
                        End If

                        'VERIFICA SE DEVE CALCULAR O VALOR DO SERVIÇO
                        If StrCobrarServico = "1" Then
                            'VERIFICA SE O ITEM ACEITA A COBRANÇA DE SERVIÇO
                            If DtProduto.Rows(0).Item("cobrar_servico") = "1" Then
                                ValorServico = CalculaPorcentagemValorReal(TotalProduto, ValorServicoCobrar, True)
                            Else
                                ValorServico = "0"
                            End If
                        Else
                            ValorServico = "0"
                        End If

                        If Not IsNumeric(DestinoMesaCartao) Then
                            DestinoMesaCartao = "0"
                        End If

                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_mov_mesas (idloja,numero_caixa,codigo_produto,descricao_produto,obs,grupo,subgrupo,local_impressao,unitario,qtd,subtotal,total,numero_pedido,numero_abertura,codigo_operador,nome_operador,datahora,data_base,periodo,unidade,modulo,datavenda,codigo_atendente,nome_atendente,mesa,servico,finalizado,idclientecontrole_clube,numeromatriculacontrole_clube,nomeclientecontrole_clube,clube_iddependente,entrega_mesa,id_master,impressa) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoProduto & "','" & MySqlHelper.EscapeString(DtProduto.Rows(0).Item("descricao").ToString()) & "','" & MySqlHelper.EscapeString(StrObsProdutoLancamento & "") & "','" & DtProduto.Rows(0).Item("grupo") & "','" & DtProduto.Rows(0).Item("subgrupo") & "','" & DtProduto.Rows(0).Item("impressao") & "','" & FormataMoedaMysql(DtProduto.Rows(0).Item("valor_venda")) & "','" & FormataMoedaMysql3Casas(QtdProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & NumeroPedido & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & PeriodoCaixa & "','" & DtProduto.Rows(0).Item("und_venda") & "','" & ModuloVendaGeral & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoAtendente & "','" & MySqlHelper.EscapeString(NomeAtendente & "") & "','" & MesaCartaoInformadoTeclado & "','" & FormataMoedaMysql(ValorServico) & "','" & PedidoFinalizado & "','" & Cancelado & "','" & JustificativaCancelamento & "','" & CodigoOperadorCancelamento & "','" & OperadorCancelamento & "','" & DestinoMesaCartao & "','" & IdProdutoMontagem & "','" & PedidoImpresso & "')", 1, 30, True)

                    Case "DELIVERY"

                        Dim ValorTaxaEntrega As String = ""

                        'VERIFICA SE EXISTE TAXA PARA COBRAR E OBTEM O VALOR A SER COBRADO CASO ALGUM SEJA CADASTRADO
                        If TipoCobrancaDelivery = "Porcentagem" Then
                            ValorTaxaEntrega = CalculaPorcentagemValorReal(TotalProduto, ValorTaxaCobranca, True)

                            If Not IsNumeric(ValorTaxaEntrega) Then
                                ValorTaxaEntrega = "0"
                            End If
                        Else
                            ValorTaxaEntrega = "0"
                        End If

                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_pedidodelivery_local (idloja,idlojapedido,numero_pedido,numero_pedido_temp,codigo_cliente,codigo_produto,descricao,qtd,total_produto,obs_produto,datahora_pedido,data_pedido,codigo_operador,nome_operador,numero_caixa,datahora_recepcao,operador_recepcao,datahora_operacao,ddd,telefone,unitario,und_venda,data_base,local_impressao,grupo,subgrupo,modulo,periodo,numero_abertura,numero_controle,subtotal,taxa_entrega,delivery_tabela,delivery_tabela_numero) values ('" & Idloja & "','" & Idloja & "','" & NumeroPedido & "','" & NumeroPedido & "','" & StrCodigoClienteDelivery & "','" & DtProduto.Rows(0).Item("codigo") & "','" & MySqlHelper.EscapeString(DtProduto.Rows(0).Item("descricao").ToString()) & "','" & FormataMoedaMysql4Casas(QtdProduto) & "','" & FormataMoedaMysql(TotalProduto) & "','" & MySqlHelper.EscapeString(StrObsProdutoLancamento & "") & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & "" & "','" & ObterDataHoraPadraoMysql() & "','" & "11" & "','" & frm_vendas_delivery.txttelefone.Text & "','" & FormataMoedaMysql(ValorUnitarioPreco) & "','" & DtProduto.Rows(0).Item("und_venda") & "','" & DataBaseMovimentoCaixa & "','" & DtProduto.Rows(0).Item("impressao") & "','" & DtProduto.Rows(0).Item("grupo") & "','" & DtProduto.Rows(0).Item("subgrupo") & "','" & ModuloVendaGeral & "','" & PeriodoCaixa & "','" & NumeroFechamentoCaixa & "','" & NumeroControleDelivery & "','" & FormataMoedaMysql(TotalProduto) & "','" & FormataMoedaMysql(ValorTaxaEntrega) & "','" & ConfiguracaoSistema.Vendas.DeliveryNomeTabela & "','" & ConfiguracaoSistema.Vendas.DeliveryNumeroTabela & "')", 1, 30, True)
                End Select
            Else
                'PRODUTO NÂO ENCONTRADO!
                MsgBox("Produto não foi encontrado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            Return True

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)

            Return False
        End Try

    End Function

    Public Function GeraSenhaBalcaoVenda() As Boolean

        Try
            Dim j As Integer = GeraNumeroRandow()

            Dim dtsenhabalcao As New DataTable

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_balcao_senha (numero_caixa,idloja) values ('" & NumeroCaixa & "','" & Idloja & "')", 1, 30, True)

            dtsenhabalcao = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_senha where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1, 30, True)

            If dtsenhabalcao.Rows.Count > 0 Then
                'obtem senha gerada
                SenhaBalcaoVenda = dtsenhabalcao.Rows(0).Item("id")

                RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_senha where id<'" & SenhaBalcaoVenda & "' and numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)

                Return True
            Else
                'FALHA ao obter senha
                SenhaBalcaoVenda = ""
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
            Return False
        End Try

    End Function
End Module
