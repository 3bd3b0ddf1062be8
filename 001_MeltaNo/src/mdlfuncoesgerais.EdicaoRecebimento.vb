Imports MySql.Data.MySqlClient
Imports MeltaNo.mdlligacao
Imports MeltaNo.mdlcnpj
Imports DevExpress.Utils
Imports DevExpress.Utils.Animation
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Win
Imports Newtonsoft.Json

Partial Module mdlfuncoesgerais
#Region "Vendas edita recebe venda"
    Public Function VendasEditaRecebeVenda(ByVal NumeroPedidoBaixa As String, ByVal ModuloVenda As String, ByVal ValorServico As String) As Boolean
        Try
            Dim NumGeralCupom As Integer = GeraNumeroRandow()
            Dim NumGeralPedido As Integer = GeraNumeroRandow()
            Dim TotalValor As Integer = GeraNumeroRandow()
            Dim CupomGeradoRecebimento As String = ""
            Dim DinheiroCaixa As Double = 0.0
            Dim EspecieCaixa As Double = 0.0
            Dim ChequeCaixa As Double = 0.0
            Dim CreditoDebitoCaixa As Double = 0.0
            Dim TicketCaixa As Double = 0.0
            Dim PendurCaixa As Double = 0.0
            Dim CortesiaCaixa As Double = 0.0
            Dim OutrasFormasCaixa As Double = 0.0
            Dim SqlInsereEspecie As String = ""
            Dim TotalPagoCaixa As Double = 0.0
            Dim TotalSemEspecie As Double = 0.0
            Dim SaldoCaixa As Double = 0.0
            'carrego as formas de pagamento 
            Dim TBPagamentosVenda As New DataTable
            Dim ServicoMesas As String = "0"
            Dim TotalOutrasFormas As Double = 0.0
            Dim ObjCliente As New cls_clientes
            ObjCliente.IdlojaCadastro = Idloja
            TBPagamentosVenda = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "' group by tipo", 1, 30, True)
            If TBPagamentosVenda.Rows.Count > 0 Then
                For j = 0 To TBPagamentosVenda.Rows.Count - 1
                    Select Case TBPagamentosVenda.Rows(j)("tipo")
                        Case "ESPECIE"
                            EspecieCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case "CHEQUE"
                            ChequeCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case "CREDITO", "DEBITO"
                            CreditoDebitoCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case "TICKET"
                            TicketCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case "CORTESIA"
                            CortesiaCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case "PENDURA"
                            PendurCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                        Case Else
                            OutrasFormasCaixa += CDbl(TBPagamentosVenda.Rows(j)("valor"))
                    End Select
                Next
            Else
                MsgBox("Não foi possível selecionar as formas de pagamento,operação cancelada!", vbCritical, "Cydarel")
                Return False
            End If
            TotalOutrasFormas = ChequeCaixa + CreditoDebitoCaixa + TicketCaixa + CortesiaCaixa + PendurCaixa + OutrasFormasCaixa
            TBPagamentosVenda = Nothing
            RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set numero_fechamento='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',baixa=1 where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
            If TotalOutrasFormas >= CDbl(frm_vendas_recebimento.lbltotal.Text) Then
                DinheiroCaixa = 0.0
                EspecieCaixa = 0.0
                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1,baixa=0 where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
            End If
            If EspecieCaixa > 0 Then
                If TotalOutrasFormas > 0 Then
                    SaldoCaixa = EspecieCaixa + TotalOutrasFormas - CDbl(frm_vendas_recebimento.lbltotal.Text)
                    If EspecieCaixa >= SaldoCaixa Then
                        EspecieCaixa -= SaldoCaixa
                        If EspecieCaixa > 0 Then
                            DinheiroCaixa = EspecieCaixa
                            TBPagamentosVenda = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                            If TBPagamentosVenda.Rows.Count > 0 Then
                                SqlInsereEspecie = "insert into gw_caixa_detalha (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora,data_base,descricao,tipo,numero_pedido,modulo,codigo_forma,baixa) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & NumeroFechamentoCaixa & "','" & FormataMoedaMysql(DinheiroCaixa) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & TBPagamentosVenda.Rows(0)("descricao") & "','" & TBPagamentosVenda.Rows(0)("tipo") & "','" & NumeroPedidoBaixa & "','" & TBPagamentosVenda.Rows(0)("modulo") & "','" & TBPagamentosVenda.Rows(0)("codigo_forma") & "','" & "1" & "')"
                                RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable(SqlInsereEspecie, 1, 30, True)
                            Else
                                MsgBox("Não foi possível selecionar a forma de pagamento ESPECIE para edição,operação cancelada!", vbCritical, "Cydarel")
                                Return False
                            End If
                        End If
                    Else
                        DinheiroCaixa = 0.0
                        EspecieCaixa = 0.0
                        RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                    End If
                End If
                If EspecieCaixa > CDbl(frm_vendas_recebimento.lbltotal.Text) Then
                    DinheiroCaixa = CDbl(frm_vendas_recebimento.lbltotal.Text)
                    If EspecieCaixa > DinheiroCaixa Then
                        DinheiroCaixa = CDbl(frm_vendas_recebimento.lbltotal.Text)
                        TBPagamentosVenda = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                        If TBPagamentosVenda.Rows.Count > 0 Then
                            SqlInsereEspecie = "insert into gw_caixa_detalha (idloja,numero_caixa,codigo_operador,nome_operador,numero_fechamento,valor,datahora,data_base,descricao,tipo,numero_pedido,modulo,codigo_forma,baixa) values ('" & Idloja & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & NumeroFechamentoCaixa & "','" & FormataMoedaMysql(DinheiroCaixa) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & TBPagamentosVenda.Rows(0)("descricao") & "','" & TBPagamentosVenda.Rows(0)("tipo") & "','" & NumeroPedidoBaixa & "','" & TBPagamentosVenda.Rows(0)("modulo") & "','" & TBPagamentosVenda.Rows(0)("codigo_forma") & "','" & "1" & "')"
                            RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                            RealizaConecaoMysqlDinamicaDataTable(SqlInsereEspecie, 1, 30, True)
                        Else
                            MsgBox("Não foi possível selecionar a forma de pagamento ESPECIE para edição,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                    End If
                Else
                    DinheiroCaixa = EspecieCaixa
                    TotalSemEspecie = ChequeCaixa + CreditoDebitoCaixa + TicketCaixa + CortesiaCaixa + PendurCaixa + OutrasFormasCaixa
                    If TotalSemEspecie >= CDbl(frm_vendas_recebimento.lbltotal.Text) Then
                        DinheiroCaixa = 0.0
                        RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1 where excluido=0 and idloja='" & Idloja & "' and tipo='ESPECIE' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                    End If
                End If
            End If
            Dim TBDetalhaCaixa As New DataTable
            Dim TBFormasRecebimento As New DataTable
            TBDetalhaCaixa = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
            If TBDetalhaCaixa.Rows.Count > 0 Then
                For j = 0 To TBDetalhaCaixa.Rows.Count - 1
                    TBFormasRecebimento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & Idloja & "' and descricao='" & TBDetalhaCaixa.Rows(j)("descricao") & "' and tipo='" & TBDetalhaCaixa.Rows(j)("tipo") & "'", 1, 30, True)
                    If TBFormasRecebimento.Rows.Count > 0 Then
                        RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set plano1='" & TBFormasRecebimento.Rows(0)("plano1") & "',plano2='" & TBFormasRecebimento.Rows(0)("plano2") & "',plano3='" & TBFormasRecebimento.Rows(0)("plano3") & "',plano4='" & TBFormasRecebimento.Rows(0)("plano4") & "',periodo='" & PeriodoCaixa & "',nome_empresa='" & MySqlHelper.EscapeString(MdlLicenca.NomeFantasia & "") & "' where id='" & TBDetalhaCaixa.Rows(j)("id") & "'", 1, 30, True)
                    End If
                Next
            End If
            TotalPagoCaixa = DinheiroCaixa + ChequeCaixa + CreditoDebitoCaixa + TicketCaixa + CortesiaCaixa + PendurCaixa + OutrasFormasCaixa
            If Not IsNumeric(SenhaBalcaoVenda) Then
                SenhaBalcaoVenda = "0"
            End If
            Dim MesaAssociadoCaixa As String = "0"
            Select Case ModuloVendaGeral
                Case "MESA", "CARTAO"
                    MesaAssociadoCaixa = VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBaixa, "0", "1", True)
            End Select
            If Not IsNumeric(MesaAssociadoCaixa) Then
                MesaAssociadoCaixa = "0"
            End If
            Dim CodigoEntregador As String = "0"
            Dim NomeEntregador As String = ""
            Dim TBEntregadores As New DataTable
            Dim StatusEcfRecebimento As String = ""
            Select Case ModeloEmissorCupomFiscal
                Case "GERENCIAL"
                    StatusEcfRecebimento = "GERENCIAL"
                Case "ECF"
                    StatusEcfRecebimento = "ECF"
                Case "SAT SP", "NFCE"
                    If NFCeAtivo = False Then
                        If mdlecf.StrStatusEcf = "SAT CONTINGENCIA" Then
                            StatusEcfRecebimento = "SAT CONTINGENCIA"
                        Else
                            StatusEcfRecebimento = "SAT"
                        End If
                        If mdlecf.StrStatusEcf = "MODELO 2" Then
                            StatusEcfRecebimento = "MODELO 2"
                        End If
                    Else
                        StatusEcfRecebimento = "NFCE"
                    End If
            End Select
            Dim CodigoClienteDelivery As String = "0"
            Dim NomeClienteDelivery As String = ""
            Dim NumeroControleDelivery As String = "0"
            Dim PedidoWebDelivery As Integer = 0
            Dim ObsPedidoWeb As String = ""
            Dim NumeroPortalWeb As Double = 0.0
            Dim AppWeb As String = ""
            If ModuloVendaGeral = "DELIVERY" Then
                Dim TBDadosWeb As New DataTable
                TBDadosWeb = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pagamento_delivery_local where pedido_web=1 and excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                If TBDadosWeb.Rows.Count > 0 Then
                    PedidoWebDelivery = 1
                    ObsPedidoWeb = Mid(CStr(TBDadosWeb.Rows(0)("obsweb")), 1, 499)
                    NumeroPortalWeb = CDbl(TBDadosWeb.Rows(0)("numero_portal_web"))
                    AppWeb = CStr(TBDadosWeb.Rows(0)("app_web"))
                End If
                TBDadosWeb = RealizaConecaoMysqlDinamicaDataTable("select numero_controle from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                If TBDadosWeb.Rows.Count > 0 Then
                    NumeroControleDelivery = CStr(TBDadosWeb.Rows(0)("numero_controle"))
                End If
                TBEntregadores = RealizaConecaoMysqlDinamicaDataTable("select codigo,nome,sobrenome from gw_entregadores where codigo='" & MySqlHelper.EscapeString(frm_vendas_recebimento.txtentregador.Text) & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)
                If TBEntregadores.Rows.Count > 0 Then
                    CodigoEntregador = CStr(TBEntregadores.Rows(0)("codigo"))
                    NomeEntregador = CStr(TBEntregadores.Rows(0)("nome") & " " & TBEntregadores.Rows(0)("sobrenome"))
                Else
                    CodigoEntregador = "0"
                End If
                TBEntregadores = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente,nome_cliente from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                If TBEntregadores.Rows.Count > 0 Then
                    ObjCliente.CodigoCliente = CStr(TBEntregadores.Rows(0)("codigo_cliente"))
                    ObjCliente.CarregaVariaveisCliente()
                    CodigoClienteDelivery = CStr(TBEntregadores.Rows(0)("codigo_cliente"))
                    NomeClienteDelivery = ObjCliente.NomeCliente & " " & ObjCliente.SobreNomeCliente
                    TBEntregadores = Nothing
                End If
            End If
            If PagamentoCreditoPendura = True Then
                If IsNumeric(frm_pendura_controle.lblcodigo.Text) Then
                    If CDbl(frm_pendura_controle.lblcodigo.Text) > 0 Then
                        ObjCliente.CodigoCliente = frm_pendura_controle.lblcodigo.Text
                        ObjCliente.CarregaVariaveisCliente()
                        CodigoClienteDelivery = frm_pendura_controle.lblcodigo.Text
                        NomeClienteDelivery = ObjCliente.NomeCliente & " " & ObjCliente.SobreNomeCliente
                    End If
                End If
            End If
            Dim TBCuponsSat As New DataTable
            Dim StrNumerosCfeSated As String = ""
            Dim NumeroSat As String = ""
            If ConfiguracaoSistema.Vendas.LimiteCupomSat = True Then
                TBCuponsSat = RealizaConecaoMysqlDinamicaDataTable("select sat_numero_cfe,sat_numero_serie from obvivik_cupom where idloja='" & Idloja & "' and numero_pedido_base='" & NumeroPedidoBaixa & "'", 1, 30, True)
            Else
                TBCuponsSat = RealizaConecaoMysqlDinamicaDataTable("select sat_numero_cfe,sat_numero_serie from obvivik_cupom where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
            End If
            If TBCuponsSat.Rows.Count > 0 Then
                For j = 0 To TBCuponsSat.Rows.Count - 1
                    If StrNumerosCfeSated = "" Then
                        StrNumerosCfeSated = CStr(TBCuponsSat.Rows(j)("sat_numero_cfe"))
                    Else
                        StrNumerosCfeSated = CStr(StrNumerosCfeSated & "," & TBCuponsSat.Rows(j)("sat_numero_cfe"))
                    End If
                    NumeroSat = CStr(TBCuponsSat.Rows(j)("sat_numero_serie"))
                Next
            End If
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_recebimento_caixa where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_recebimento_caixa (numero_caixa,idloja,codigo_operador,nome_operador,data_base,datahora,numero_pedido,cpf,dinheiro,cheque,cartao,ticket,cortesia,pendura,total_recebimento,troco,total_produto,servico,desconto,liquido,numero_abertura,modulo,status_ecf,coo_ecf,impresso_ecf,previsao_entrega,tempo_entrega,hora_inicial,hora_final,dif_hora,cod_entregador,nome_entregador,hora_saida,hora_chegada,periodo,codigo_atendente,nome_atendente,dinheiro_bruto,cheque_bruto,cartao_bruto,ticket_bruto,pendura_bruto,total_recebimento_bruto,troco_bruto,total_produto_bruto,servico_bruto,desconto_bruto,liquido_bruto,senha_balcao,ecf_sequencia,ecf_modelonfe,ecf_modelo,ecf_numeroserie,ecf_numeroccf,mesa,codigo_cliente,nome_cliente,sat_numero_serie,sat_numero_cupom,numero_controle_delivery,pedido_web,obsweb,numero_portal_web,app_web,nota_serie,nota_numero,nota_motivo) values ('" & NumeroCaixa & "','" & Idloja & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & DataBaseMovimentoCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & NumeroPedidoBaixa & "','" & MySqlHelper.EscapeString(frm_vendas_recebimento.txtIdentificacao.Text) & "','" & FormataMoedaMysql(DinheiroCaixa) & "','" & FormataMoedaMysql(ChequeCaixa) & "','" & FormataMoedaMysql(CreditoDebitoCaixa) & "','" & FormataMoedaMysql(TicketCaixa) & "','" & FormataMoedaMysql(CortesiaCaixa) & "','" & FormataMoedaMysql(PendurCaixa) & "','" & FormataMoedaMysql(TotalPagoCaixa) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltroco.Text) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltotalproduto.Text) & "','" & FormataMoedaMysql(ValorServico) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbldesconto.Text) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltotal.Text) & "','" & NumeroFechamentoCaixa & "','" & ModuloVenda & "','" & StatusEcfRecebimento & "','" & mdlecf.NumeroCupomFiscalEmitido & "','" & mdlecf.EmitidoEcf & "','" & "" & "','" & 0 & "','" & "00:00:00" & "','" & "00:00:00" & "','" & "00:00:00" & "','" & CodigoEntregador & "','" & MySqlHelper.EscapeString(NomeEntregador) & "','" & "00:00:00" & "','" & "00:00:00" & "','" & PeriodoCaixa & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & FormataMoedaMysql(EspecieCaixa) & "','" & FormataMoedaMysql(ChequeCaixa) & "','" & FormataMoedaMysql(CreditoDebitoCaixa) & "','" & FormataMoedaMysql(TicketCaixa) & "','" & FormataMoedaMysql(PendurCaixa) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltotalrecebimento.Text) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltroco.Text) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltotalproduto.Text) & "','" & FormataMoedaMysql(ValorServico) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbldesconto.Text) & "','" & FormataMoedaMysql(frm_vendas_recebimento.lbltotal.Text) & "','" & SenhaBalcaoVenda & "','" & mdlecf.EcfnumeroSequencial & "','" & mdlecf.EcfModeloEcfNfe & "','" & mdlecf.EcfModeloEcf & "','" & mdlecf.NumeroSerieEcf & "','" & mdlecf.EcfNumeroCCF & "','" & MesaAssociadoCaixa & "','" & CodigoClienteDelivery & "','" & MySqlHelper.EscapeString(NomeClienteDelivery) & "','" & ConfiguracaoSistema.DadosEmissor.SatNumeroSerie & "','" & StrNumerosCfeSated & "','" & NumeroControleDelivery & "','" & PedidoWebDelivery & "','" & MySqlHelper.EscapeString(ObsPedidoWeb) & "','" & NumeroPortalWeb & "','" & AppWeb & "','" & notaModelo2Serie & "','" & notaModelo2Numero & "','" & MySqlHelper.EscapeString(notaModelo2Motivo) & "')", 1, 30, True)
            If mdlecf.StrStatusEcf = "MODELO 2" Then
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_modelo2_gerada (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,serie,numero,numero_pedido,modulo,motivo,numero_caixa,numero_fechamento,data_caixa) values ('" & Idloja & "','" & MySqlHelper.EscapeString(MdlLicenca.NomeFantasia & "") & "','" & MySqlHelper.EscapeString(MdlLicenca.RazaoSocial & "") & "','" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & notaModelo2Serie & "','" & notaModelo2Numero & "','" & NumeroPedidoBaixa & "','" & ModuloVenda & "','" & MySqlHelper.EscapeString(notaModelo2Motivo) & "','" & NumeroCaixa & "','" & NumeroFechamentoCaixa & "','" & DataBaseMovimentoCaixa & "')", 1, 30, True)
            End If
            Dim TBRecebimentoTemp As New DataTable
            Dim TBProdutosLocal As New DataTable
            TBRecebimentoTemp = RealizaConecaoMysqlDinamicaDataTable("select cupom from gw_recebimento_caixa where numero_caixa='" & NumeroCaixa & "' and excluido=0 and idloja='" & Idloja & "' order by cupom desc limit 0,1", 1, 30, True)
            If TBRecebimentoTemp.Rows.Count > 0 Then
                CupomGeradoRecebimento = CStr(TBRecebimentoTemp.Rows(0)("Cupom"))
            Else
                MsgBox("Não foi possível encontrar o numero de cupom desta venda,operação cancelada!", vbCritical, "Cydarel")
                Return False
            End If
            Dim QuantidadePessoasMesa As String = "1"
            If IsNumeric(frm_vendas_recebimento.txtNumeroPessoas.Text) Then
                If CDbl(frm_vendas_recebimento.txtNumeroPessoas.Text) <= 0 Then
                    QuantidadePessoasMesa = "1"
                Else
                    QuantidadePessoasMesa = frm_vendas_recebimento.txtNumeroPessoas.Text
                End If
            End If
            If ModuloVendaGeral = "CARTAO" Then
                QuantidadePessoasMesa = CStr(frm_vendas_recebimento.grdViewCartao.RowCount)
                If Not IsNumeric(QuantidadePessoasMesa) Then
                    QuantidadePessoasMesa = "1"
                End If
                If CDbl(QuantidadePessoasMesa) <= 0 Then
                    QuantidadePessoasMesa = "1"
                End If
            End If
            If PagamentoCreditoPendura = False Then
                If GravaQtdPessoasMovimento(QuantidadePessoasMesa, NumeroPedidoBaixa, ModuloVenda) = False Then
                    MsgBox("Não foi possível gravar a quantidade de pessoas!", vbCritical, "Cydarel")
                End If
            End If
            Dim TBProdutosPedido As New DataTable
            If PagamentoCreditoPendura = False Then
                Select Case ModuloVenda
                    Case "BILHETERIA"
                        If Not IsNumeric(SenhaBalcaoVenda) Then
                            SenhaBalcaoVenda = "0"
                        End If
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bilheteiro_venda where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and idloja='" & Idloja & "'", 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            For v = 0 To TBProdutosPedido.Rows.Count - 1
                                TBProdutosLocal = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                If TBProdutosLocal.Rows.Count > 0 Then
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_bilheteiro_venda set plano1='" & TBProdutosLocal.Rows(0)("plano1_vendas") & "',plano2='" & TBProdutosLocal.Rows(0)("plano2_vendas") & "',plano3='" & TBProdutosLocal.Rows(0)("plano3_vendas") & "',plano4='" & TBProdutosLocal.Rows(0)("plano4_vendas") & "',cupom='" & CupomGeradoRecebimento & "',baixa=1,data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "',numero_fechamento='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',grupo='" & TBProdutosLocal.Rows(0)("grupo") & "',subgrupo='" & TBProdutosLocal.Rows(0)("subgrupo") & "',unidade='" & TBProdutosLocal.Rows(0)("und_venda") & "',finalizado=1,modulo='" & ModuloVendaGeral & "',qtd_pessoas='" & QuantidadePessoasMesa & "',codigo_cliente='" & "0" & "',setor_venda='" & SetorTrabalhoCaixa & "' where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and codigo_produto='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                End If
                            Next
                        Else
                            MsgBox("Não foi possível editar os produtos do pedido: " & NumeroPedidoBaixa & " ,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        SenhaBalcaoVenda = "0"
                    Case "BALCAO"
                        If Not IsNumeric(SenhaBalcaoVenda) Then
                            SenhaBalcaoVenda = "0"
                        End If
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and idloja='" & Idloja & "'", 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            For v = 0 To TBProdutosPedido.Rows.Count - 1
                                TBProdutosLocal = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                If TBProdutosLocal.Rows.Count > 0 Then
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set plano1='" & TBProdutosLocal.Rows(0)("plano1_vendas") & "',plano2='" & TBProdutosLocal.Rows(0)("plano2_vendas") & "',plano3='" & TBProdutosLocal.Rows(0)("plano3_vendas") & "',plano4='" & TBProdutosLocal.Rows(0)("plano4_vendas") & "',cupom='" & CupomGeradoRecebimento & "',baixa=1,senha='" & SenhaBalcaoVenda & "',data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',setor_venda='" & SetorTrabalhoCaixa & "' where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and codigo_produto='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                End If
                            Next
                        Else
                            MsgBox("Não foi possível editar os produtos do pedido: " & NumeroPedidoBaixa & " ,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        SenhaBalcaoVenda = "0"
                    Case "DELIVERY"
                        If Not IsNumeric(SenhaBalcaoVenda) Then
                            SenhaBalcaoVenda = "0"
                        End If
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable("select * from gw_pedidodelivery_local where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and idloja='" & Idloja & "'", 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            For v = 0 To TBProdutosPedido.Rows.Count - 1
                                TBProdutosLocal = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                If TBProdutosLocal.Rows.Count > 0 Then
                                    RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set plano1='" & TBProdutosLocal.Rows(0)("plano1_vendas") & "',plano2='" & TBProdutosLocal.Rows(0)("plano2_vendas") & "',plano3='" & TBProdutosLocal.Rows(0)("plano3_vendas") & "',plano4='" & TBProdutosLocal.Rows(0)("plano4_vendas") & "',cupom='" & CupomGeradoRecebimento & "',baixa=1,data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',setor_venda='" & SetorTrabalhoCaixa & "' where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and baixa=0 and codigo_produto='" & TBProdutosPedido.Rows(v)("codigo_produto") & "'", 1, 30, True)
                                End If
                            Next
                        Else
                            MsgBox("Não foi possível editar os produtos do pedido: " & NumeroPedidoBaixa & " ,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        SenhaBalcaoVenda = "0"
                        'limpo o pagamento 
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_pagamento_delivery_local where numero_pedido='" & NumeroPedidoBaixa & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)
                        'agora update gw_cupomfiscal_impresso
                        RealizaConecaoMysqlDinamicaDataTable("update gw_cupomfiscal_impresso set numero_fechamento='" & NumeroFechamentoCaixa & "' where idloja='" & Idloja & "' and numero_pedido='" & NumeroPedidoBaixa & "'", 1, 30, True)
                    Case "MESA", "CARTAO"
                        Dim WHEREFORPRODUTOS As String = ""

                        For i = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                            If WHEREFORPRODUTOS = "" Then
                                WHEREFORPRODUTOS = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "'"
                            Else
                                WHEREFORPRODUTOS = WHEREFORPRODUTOS & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "')"
                            End If
                        Next
                        If WHEREFORPRODUTOS = "" Then
                            MsgBox("Não foi possível selecionar os cartões/mesa desta venda,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        Dim SqlServicosMesas As String = "select sum(servico) as servico from gw_mov_mesas where " & WHEREFORPRODUTOS
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable(SqlServicosMesas, 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            If IsDBNull(TBProdutosPedido.Rows(0)("servico")) = False Then
                                ServicoMesas = CStr(FormataMoedaBrasil2CasasDecimais(TBProdutosPedido.Rows(0)("servico")))
                            Else
                                ServicoMesas = "0"
                            End If
                        Else
                            ServicoMesas = "0"
                        End If
                        Dim FezPorcentagemServico As Boolean = False
                        Dim PorcentagemServico As String = ""
                        Dim SomaServicoNovoProdutoAtual As Double = 0.0
                        Dim ServicoNovo As String = "0"
                        If CDbl(ValorServico) <> CDbl(ServicoMesas) Then
                            Dim TotalGeralAddProdutos As Double = CDbl(frm_vendas_recebimento.lbltotalproduto.Text)
                            Dim TotalGeralAdicionas As Double = CDbl(frm_vendas_recebimento.lblacrescimo.Text)
                            Dim TotalGeralDescontos As Double = CDbl(frm_vendas_recebimento.lbldesconto.Text)
                            'agora calcula a diferença do valor em real e o novo 
                            TotalGeralAddProdutos = TotalGeralAddProdutos + TotalGeralAdicionas - TotalGeralDescontos
                            PorcentagemServico = CStr(FormataMoedaBrasil2CasasDecimais(ObterPorcentagemValor(ValorServico, TotalGeralAddProdutos)))
                            FezPorcentagemServico = True
                        End If
                        WHEREFORPRODUTOS = ""
                        For i = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                            If WHEREFORPRODUTOS = "" Then
                                WHEREFORPRODUTOS = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "'"
                            Else
                                WHEREFORPRODUTOS = WHEREFORPRODUTOS & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "')"
                            End If
                        Next
                        If WHEREFORPRODUTOS = "" Then
                            MsgBox("Não foi possível selecionar os cartões/mesa desta venda,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        SqlServicosMesas = "select * from gw_mov_mesas where " & WHEREFORPRODUTOS
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable(SqlServicosMesas, 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            For x = 0 To TBProdutosPedido.Rows.Count - 1
                                TBProdutosLocal = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & TBProdutosPedido.Rows(x)("codigo_produto") & "'", 1, 30, True)
                                If TBProdutosLocal.Rows.Count > 0 Then
                                    If FezPorcentagemServico = True Then
                                        If TBProdutosLocal.Rows(0)("cobrar_servico") = "1" Then
                                            ServicoNovo = CStr(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDbl(TBProdutosPedido.Rows(x)("total")), PorcentagemServico, False)))
                                        Else
                                            ServicoNovo = "0"
                                        End If
                                    Else
                                        If TBProdutosLocal.Rows(0)("cobrar_servico") = "1" Then
                                            ServicoNovo = CStr(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDbl(TBProdutosPedido.Rows(x)("total")), ValorServicoCobrar, False)))
                                        Else
                                            ServicoNovo = "0"
                                        End If
                                    End If
                                    If FezPorcentagemServico = True Then
                                        SomaServicoNovoProdutoAtual = CDbl(FormataMoedaBrasil2CasasDecimais(SomaServicoNovoProdutoAtual + CDbl(ServicoNovo)))
                                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set servico='" & FormataMoedaMysql(ServicoNovo) & "',plano1='" & TBProdutosLocal.Rows(0)("plano1_vendas") & "',plano2='" & TBProdutosLocal.Rows(0)("plano2_vendas") & "',plano3='" & TBProdutosLocal.Rows(0)("plano3_vendas") & "',plano4='" & TBProdutosLocal.Rows(0)("plano4_vendas") & "',cupom='" & CupomGeradoRecebimento & "',data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',setor_venda='" & SetorTrabalhoCaixa & "' where numero_pedido='" & TBProdutosPedido.Rows(x)("numero_pedido") & "' and excluido=0 and baixa=0 and codigo_produto='" & TBProdutosPedido.Rows(x)("codigo_produto") & "'", 1, 30, True)
                                    Else
                                        SomaServicoNovoProdutoAtual = CDbl(FormataMoedaBrasil2CasasDecimais(SomaServicoNovoProdutoAtual + CDbl(ServicoNovo)))
                                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set plano1='" & TBProdutosLocal.Rows(0)("plano1_vendas") & "',plano2='" & TBProdutosLocal.Rows(0)("plano2_vendas") & "',plano3='" & TBProdutosLocal.Rows(0)("plano3_vendas") & "',plano4='" & TBProdutosLocal.Rows(0)("plano4_vendas") & "',cupom='" & CupomGeradoRecebimento & "',data_base='" & DataBaseMovimentoCaixa & "',periodo='" & PeriodoCaixa & "',numero_abertura='" & NumeroFechamentoCaixa & "',numero_caixa='" & NumeroCaixa & "',setor_venda='" & SetorTrabalhoCaixa & "' where numero_pedido='" & TBProdutosPedido.Rows(x)("numero_pedido") & "' and excluido=0 and baixa=0 and codigo_produto='" & TBProdutosPedido.Rows(x)("codigo_produto") & "'", 1, 30, True)
                                    End If
                                Else
                                    MsgBox("Não foi possível selecionar o produto para edição!", vbCritical, "Cydarel")
                                    Return False
                                End If
                            Next
                        Else
                            MsgBox("Não foi possível editar os produtos do pedido: " & NumeroPedidoBaixa & " ,operação cancelada!", vbCritical, "Cydarel")
                            Return False
                        End If
                        If FezPorcentagemServico = True Then
                            If SomaServicoNovoProdutoAtual <> CDbl(ValorServico) Then
                                If SomaServicoNovoProdutoAtual > CDbl(ValorServico) Then
                                    SomaServicoNovoProdutoAtual -= CDbl(ValorServico)
                                Else
                                    SomaServicoNovoProdutoAtual = CDbl(FormataMoedaBrasil2CasasDecimais(CDbl(ValorServico) - SomaServicoNovoProdutoAtual))
                                    TBProdutosPedido = Nothing
                                    TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable(SqlServicosMesas, 1, 30, True)
                                    If TBProdutosPedido.Rows.Count > 0 Then
                                        Dim NovoValorServico As Double = CDbl(TBProdutosPedido.Rows(0)("servico"))
                                        NovoValorServico += SomaServicoNovoProdutoAtual
                                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set servico='" & FormataMoedaMysql(NovoValorServico) & "' where id='" & TBProdutosPedido.Rows(0)("id") & "'", 1, 30, True)
                                    Else
                                        MsgBox("Não foi possível editar a diferença do serviço!", vbCritical, "Cydarel")
                                    End If
                                End If
                            End If
                        End If
                        WHEREFORPRODUTOS = ""
                        For i = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                            If WHEREFORPRODUTOS = "" Then
                                WHEREFORPRODUTOS = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "'"
                            Else
                                WHEREFORPRODUTOS = WHEREFORPRODUTOS & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString & "')"
                            End If
                        Next
                        SqlServicosMesas = "select * from gw_mov_mesas where " & WHEREFORPRODUTOS
                        TBProdutosPedido = Nothing
                        Dim TBFuncEditaMesas As New DataTable
                        Dim SetorTrabalhoFunc As String = ""
                        Dim PontosFunc As String = ""
                        TBProdutosPedido = RealizaConecaoMysqlDinamicaDataTable(SqlServicosMesas, 1, 30, True)
                        If TBProdutosPedido.Rows.Count > 0 Then
                            For x = 0 To TBProdutosPedido.Rows.Count - 1
                                TBFuncEditaMesas = RealizaConecaoMysqlDinamicaDataTable("select * from gw_usuarios where excluido=0 and idloja='" & Idloja & "' and codigo='" & TBProdutosPedido.Rows(x)("codigo_atendente") & "'", 1, 30, True)
                                If TBFuncEditaMesas.Rows.Count > 0 Then
                                    SetorTrabalhoFunc = CStr(TBFuncEditaMesas.Rows(0)("setor_trabalho"))
                                    PontosFunc = CStr(TBFuncEditaMesas.Rows(0)("Pontos"))
                                Else
                                    SetorTrabalhoFunc = ""
                                    PontosFunc = "0"
                                End If
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set setor_trabalho='" & SetorTrabalhoFunc & "',pontos='" & FormataMoedaMysql(PontosFunc) & "' where excluido=0 and numero_pedido='" & TBProdutosPedido.Rows(x)("numero_pedido") & "' and codigo_atendente='" & TBProdutosPedido.Rows(x)("codigo_atendente") & "'", 1, 30, True)
                            Next
                        End If
                End Select
            End If
            Return True
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, EX)
            Return False
        End Try
    End Function
#End Region
End Module
