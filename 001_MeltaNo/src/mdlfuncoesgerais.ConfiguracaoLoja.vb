' Loads store-wide and register-specific settings from MySQL into module-level globals and the
' ConfiguracaoSistema structure, and keeps a per-register closing sequence counter.
' ObtemConfiguracaoLoja runs its queries in a fixed order: caller-ID devices (bina) for this store
' and register, the single gw_configuracao store row, the service-area map when that control is
' on, and finally the gw_config_cx register row. Each RealizaConecaoMysql result is read back
' through the shared RsTabela reader, and the code closes it before issuing the next query. Errors
' are logged through GravaErroGeral and swallowed, so settings assigned before the failure keep
' their new values. GeraNumeroSequenciaFechamento reads the counter, then increments it or creates
' it.
Imports MySql.Data.MySqlClient
Imports ACBrFramework
Imports ACBrFramework.TEFD
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports

Partial Module mdlfuncoesgerais


    '18/01/2022 Comanda
    '17/01/2022 Fechamento de Caixa por Impressora
    '22/03/2022 Comissionamento por produto ou Setor

    '10/08/2022 Envio Central

    Function ObtemConfiguracaoLoja()
        Try
            ' i is the next free slot in ModeloBina and PortaBina, starting at 0; each device row
            ' fills one slot in both arrays at the same index.
            Dim i As Integer
            Dim tbBina As New DataTable
            Dim serialBuscado, textuto As String
            Dim dt As DataTable

            i = 0
            'Buscando as bina/porta
            RealizaConecaoMysql("select * from gw_config_bina where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "'")
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    ModeloBina(i) = RsTabela.Item("modelo")
                    PortaBina(i) = RsTabela.Item("porta")
                    i = i + 1
                Loop
                RsTabela.Close()
            End If
            'buscando todas as configurações da loja
            textuto = ""
            ' Only the first returned row is read; if the store has no row, every store setting
            ' below keeps whatever value it already had.
            Sql = "select * from gw_configuracao where idloja='" & MdlLicenca.Idloja & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                '---------------------------ModuloGeralNovaConfiguracao----------------------------------------------------'
                ConfiguracaoSistema.Geral.ValorInaceitavelTroco = RsTabela!valor_aceitavel
                ConfiguracaoSistema.Geral.TabelaPrecoManterTabela = RsTabela!delivery_tabela_manter
                ConfiguracaoSistema.Geral.TabelaPrecoDelivery = RsTabela!delivery_tabela_preco
                ConfiguracaoSistema.Geral.NaoExibirObservacaoLancamento = RsTabela!delivery_nao_obs
                ConfiguracaoSistema.Geral.TempoEntregaDelivery = RsTabela!tempo_entrega
                ConfiguracaoSistema.Geral.LimiteEntregaDelivery = RsTabela!tempo_limite_pedido
                ConfiguracaoSistema.Geral.ImprimirExpedicaoNaBaixa = RsTabela!expedicao_baixa
                ConfiguracaoSistema.Geral.ControleAreaAtendimento = RsTabela!area_atendimento
                ConfiguracaoSistema.Geral.ImprimirComprovanteMotoboy = RsTabela!imprimir_motoboy
                ConfiguracaoSistema.Geral.NaoImprimirExpedicaoCupom = RsTabela!nao_expedicao_cupom
                ConfiguracaoSistema.Geral.DivisaoCupom = RsTabela!dividir_cupom
                ConfiguracaoSistema.Geral.NaoEmitirLeituraX = RsTabela!nao_imprimir_leiturax
                ConfiguracaoSistema.Geral.ExibirSempreServico = RsTabela!sempre_exibir_servico
                ConfiguracaoSistema.Geral.NaoImprimirRepique = RsTabela!nao_imprimir_repique
                ConfiguracaoSistema.Geral.ImprimirExpedicaoPedido = RsTabela!imprimir_expedicao
                ConfiguracaoSistema.Geral.ComissaoPorSetor = RsTabela!comissao_setor
                ConfiguracaoSistema.Geral.FecharContaPorOperador = RsTabela!pedir_garcomfechamento


                ImprimirCancelamentoProduto = RsTabela!imprimir_cancelamento
                ImprimirAltercaoQtdProduto = RsTabela!imprimir_alteracao_qtd
                FreePassPalavraChave = RsTabela!freepass_chave
                ImprimirFreePass = RsTabela!imprimir_freepass
                PedirSenhaCancelamentoBalcao = RsTabela!pedir_senhabalcao
                BaixaCheckOutEstoque = RsTabela!leitor_checkin
                ServidorCentralNfe = RsTabela!servidor_geral_nfe
                ' ArredondarValor is True only when base_calculo holds exactly the text
                ' "ARREDONDAR"; any other text gives False.
                ArredondarValor = IIf(RsTabela!base_calculo = "ARREDONDAR", True, False)
                textuto = LeArquivoINI("", "SERVIDOR", "ARREDONDAMENTO", "")

                TempoEntregaDelivery = RsTabela!tempo_entrega
                IntegracaoCatraca = RsTabela!integracao_catraca
                IntegracaoCatracaFabricante = RsTabela!integracao_fabricante
                IntegracaoCatracaServidor = RsTabela!integracao_servidor
                IntegracaoCatracaPasta = RsTabela!integracao_pasta
                ModoSelecaoPendura = RsTabela!pendura_padrao
                ExisteInscricaoMunicipal = RsTabela!ecf_incricao_municipal
                ' Zero or negative fees are stored as 0, so -2.5 becomes 0 while 3.5 is kept as
                ' 3.5.
                If RsTabela!valor_taxa > 0 Then
                    ValorTaxaCobranca = RsTabela!valor_taxa
                Else
                    ValorTaxaCobranca = 0
                End If
                TipoCobrancaDelivery = RsTabela!tipo_taxa
                EcfDeOlhoImposto = RsTabela!ecf_desabilita_deolho

                EcfDeOlhoImpostoProdutoDetalhe = RsTabela!ecf_desabilitaproduto_deolho

                AceitarSaldoNegativoPendura = RsTabela!pendura_aceitasaldo
                ControleMapaDelivery = RsTabela!delivery_controlemapa
                ImprimirListagemProdutosCancelados = RsTabela!listaprodutos_cancelados
                ImprimirListagemProdutosTransferidos = RsTabela!listaprodutos_tranferidos
                ImprimirListagemCupomCancelados = RsTabela!listacupons_cancelados
                StrGerarSenhaVendaBalcao = RsTabela!senha_balcao
                PalavraChaveBalcao = RsTabela!palavra_chave
                ImprimirListaProdutosFechamentoCaixa = RsTabela!imprimir_produtos_vendidos
                NaoImprimirFechamentoCaixa = RsTabela!nao_imprimir_fechamento
                ImprimirCancelamentoProduto = RsTabela!imprimir_cancelamento

                ' Builds the promotional text by starting empty and appending each non-empty
                ' mensagem column on its own line; mensagem1 "A", mensagem2 "" and mensagem3 "C"
                ' give "A", a newline, then "C". Each LinhaN variable receives only the first 56
                ' characters of its message and is not touched when that message is empty, so it
                ' keeps its earlier value.
                MensagemPromocionalEcf = ""
                If RsTabela!mensagem1 <> "" Then
                    MensagemPromocionalEcf = RsTabela!mensagem1
                    MensagemPromocionalEcfLinha1 = Mid(RsTabela!mensagem1, 1, 56)
                End If
                If RsTabela!mensagem2 <> "" Then
                    MensagemPromocionalEcf = MensagemPromocionalEcf & vbNewLine & RsTabela!mensagem2
                    MensagemPromocionalEcfLinha2 = Mid(RsTabela!mensagem2, 1, 56)
                End If
                If RsTabela!mensagem3 <> "" Then
                    MensagemPromocionalEcf = MensagemPromocionalEcf & vbNewLine & RsTabela!mensagem3
                    MensagemPromocionalEcfLinha3 = Mid(RsTabela!mensagem3, 1, 56)
                End If
                PizzaCobranca = RsTabela!pizza_maiorpreco
                '18/01/2022 Comanda
                NumeroViasPendura = "1"
                ImprimirReciboPagamento = RsTabela!imprimir_recibo
                EnvioSmsCliente = RsTabela!envio_fechamento
                ImprimirProdutosBalcao = RsTabela!imprimir_produtos_balcao
                StrCobrarServico = RsTabela!cobrar_servico
                ValorServicoCobrar = RsTabela!valor_servico
                '17/01/2022 Fechamento de Caixa por Impressora
                EnviaFechamentoCaixa = RsTabela!envio_fechamento_caixa
                ComissionamentoPorSetor = RsTabela!comissao_setor
                ImpressoraProducao = RsTabela!impressora_producao
                ReducaoZFechamentoCaixa = RsTabela!reducao_z
                Ticket1a1Balcao = RsTabela!ticket_unitario
                TicketCodigoBarras = RsTabela!ticket_barra
                PedirAtendenteCartao = RsTabela!atendente_cartao
                IntegracaoEmpresa = RsTabela!integracao
                NaoImprimirProdutoPrecoZero = RsTabela!preco_zero

                '10/08/2022 Envio Central
                EnviaFechamentoCaixaCentral = RsTabela!envio_fechamento_caixa
            End If
            ' Closes the reader after the store row, whether or not a row was found, before the
            ' demarcation and register queries run.
            RsTabela.Close()
            ' The area map is loaded only when area control is enabled; the mapa column of the
            ' first non-deleted demarcation row for the store is used. When none exists the user
            ' sees a critical message box, AreaAtendimento keeps its previous value and loading
            ' goes on.
            If ConfiguracaoSistema.Geral.ControleAreaAtendimento Then
                ' This query goes through the DataTable variant, so it does not use the shared
                ' RsTabela reader.
                dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_demarcacao where excluido=0 and idloja='" & Idloja & "'", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    ConfiguracaoSistema.Geral.AreaAtendimento = dt.Rows(0)("mapa")
                Else
                    MsgBox("Controle de Área de Atendimento esta ativo,porêm ainda não foi demarcado!", MsgBoxStyle.Critical, "Cydarel")
                End If
            End If

            'buscando todas as configurações do caixa
            Sql = "select * from gw_config_cx where numero_caixa='" & NumeroCaixa & "'"
            ' The register row is selected by NumeroCaixa alone, with no store filter; only its
            ' first row is read.
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                SetorTrabalhoCaixa = RsTabela.Item("setor_venda")
                BilheteiroIngressoHabilitado = RsTabela.Item("bilheteiro_ingresso")
                BilheteiroServicoHabilitado = RsTabela.Item("bilheteiro_servico")

                VisualizarBalcaoTeclado = RsTabela.Item("balcao_teclador")
                VisualizarBalcaoTouch = RsTabela.Item("balcao_touch")
                VisualizarCartaoTeclado = RsTabela.Item("cartao_teclador")
                VisualizarCartaoTouch = RsTabela.Item("cartao_touch")
                VisualizarMesaTouch = RsTabela.Item("mesa_touch")
                VisualizarMesaTeclado = RsTabela.Item("mesa_teclador")

                ' cupom_eletronico "1" selects an electronic issuer: SAT with its serial number
                ' when sat_habilitado is "1", otherwise NFCE. In both cases EmissorAtivo is False
                ' and contingency printing is set to "1". Any other value selects ECF with
                ' EmissorAtivo True.
                If RsTabela.Item("cupom_eletronico") = "1" Then
                    ImpressaoContingenciaConta = "1"
                    If RsTabela.Item("sat_habilitado") = "1" Then
                        ModeloEmissorCupomFiscal = "SAT SP"
                        ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.SAT
                        ConfiguracaoSistema.DadosEmissor.SatNumeroSerie = RsTabela.Item("numero_serie_sat")
                    Else
                        ModeloEmissorCupomFiscal = "NFCE"
                        ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.NFCE
                    End If
                    ConfiguracaoSistema.DadosEmissor.EmissorAtivo = False
                Else
                    ConfiguracaoSistema.DadosEmissor.EmissorAtivo = True
                    ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.ECF
                    ModeloEmissorCupomFiscal = "ECF"
                End If
                ServidorSat = RsTabela.Item("servidor_sat")
                ModoEspecialEcfEpson = RsTabela.Item("epson_especial")
                BoquetaHabilitado = RsTabela.Item("boqueta_ativar")
                ArrendondamentoEcfBematech = RsTabela.Item("arrendondamento")
                ControleClube = RsTabela.Item("controle_clube")
                ModeloImpressoraFiscal = RsTabela.Item("modelo_ecf")
                ConfiguracaoSistema.DadosEmissor.EmissorModelo = ModeloImpressoraFiscal
                ConfiguracaoSistema.DadosEmissor.EmissorNumeroSerie = RsTabela.Item("numero_serie_ecf")
                ' Maps the port text COM1 to COM9 onto the numbers 1 to 9, and any other text onto
                ' "USB".
                Select Case RsTabela.Item("porta_serial_ecf")
                    Case "COM1"
                        PortaSerialImpressoraFiscal = 1
                    Case "COM2"
                        PortaSerialImpressoraFiscal = 2
                    Case "COM3"
                        PortaSerialImpressoraFiscal = 3
                    Case "COM4"
                        PortaSerialImpressoraFiscal = 4
                    Case "COM5"
                        PortaSerialImpressoraFiscal = 5
                    Case "COM6"
                        PortaSerialImpressoraFiscal = 6
                    Case "COM7"
                        PortaSerialImpressoraFiscal = 7
                    Case "COM8"
                        PortaSerialImpressoraFiscal = 8
                    Case "COM9"
                        PortaSerialImpressoraFiscal = 9
                    Case Else
                        PortaSerialImpressoraFiscal = "USB"
                End Select
                PortaSerialImpressoraFiscal = RsTabela.Item("porta_serial_ecf")
                ' PortaSerialImpressoraFiscal now holds the raw column text; a stored "0" is
                ' turned into "USB", while "COM3", for example, stays "COM3". The resulting value
                ' is what EmissorPorta receives.
                If PortaSerialImpressoraFiscal = "0" Then PortaSerialImpressoraFiscal = "USB"
                ConfiguracaoSistema.DadosEmissor.EmissorPorta = PortaSerialImpressoraFiscal

                ' Only "AUTTAR" selects the Auttar TEF type of the ACBr TEFD library; "DIAL",
                ' "PAYGO" and any unrecognised value all select TefDial.
                Select Case RsTabela.Item("modelo_tef")
                    Case "DIAL"
                        TefModelo = ACBrFramework.TEFD.TefTipo.TefDial
                    Case "PAYGO"
                        TefModelo = ACBrFramework.TEFD.TefTipo.TefDial
                    Case "AUTTAR"
                        TefModelo = ACBrFramework.TEFD.TefTipo.TefAuttar
                    Case Else
                        TefModelo = ACBrFramework.TEFD.TefTipo.TefDial
                End Select
                TefHabilitado = RsTabela.Item("TEF")
                TefVias = RsTabela.Item("vias_tef")
                TefCupomResumido = RsTabela.Item("cupom_resumido")
                TefCupomCompleto = RsTabela.Item("cupom_completo")
                TefCupomCliente = RsTabela.Item("cupom_cliente")
                TefCupomLojista = RsTabela.Item("cupom_lojista")
                TefPerguntarOperacaoTef = RsTabela.Item("tef_confirmar")
                TefHabilitaAvulso = RsTabela.Item("tef_valoravulso")
                StrModeloEcf = RsTabela.Item("modelo_ecf")
                StrPortaEcf = RsTabela.Item("porta_serial_ecf")
                StrNumeroSerieEcf = RsTabela.Item("numero_serie_ecf")
                StrGavetaDinheiro = RsTabela.Item("gaveta")
                BalancaCaixa = RsTabela.Item("balanca")
                ModeloBalancaCaixa = RsTabela.Item("modelo_balanca")
                PortaBalancaCaixa = RsTabela.Item("porta_serial_balanca")
                VelocidadeBalancaCaixa = RsTabela.Item("velocidade_balanca_cx")
                ' An empty scale speed falls back to "2400" so the serial scale still gets a baud
                ' rate.
                If VelocidadeBalancaCaixa = "" Then VelocidadeBalancaCaixa = "2400"
                ControlePosWifi = RsTabela.Item("controle_poswifi")
            End If
            ' Closes the register reader, including when no register row was found.
            RsTabela.Close()
        Catch ex As Exception
            ' Any exception skips the remaining assignments; the Function sets no return value, so
            ' callers receive Nothing.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Produces the next closing sequence number for this store and register. It reads the stored
    ''' sequence, adds 1 and writes it back; a stored 41 returns 42 and updates the row to 42. When
    ''' no row exists, a row with sequence 1 is inserted and 1 is returned.
    ''' </summary>
    Function GeraNumeroSequenciaFechamento()
        Dim gerencia As Double
        Try
            Sql = "select * from gw_abertura_sequencia where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                ' The value is held in a Double, and the UPDATE text below is built from its
                ' string form.
                gerencia = RsTabela!sequencia
                gerencia = gerencia + 1
                Sql = "update gw_abertura_sequencia set sequencia='" & gerencia & "' where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "'"
            Else
                gerencia = 1
                Sql = "insert into gw_abertura_sequencia (idloja,numero_caixa,sequencia) values ('" & Idloja & "','" & NumeroCaixa & "','1')"
            End If
            ' Runs the UPDATE or INSERT prepared above through the same helper, then closes
            ' RsTabela.
            RealizaConecaoMysql(Sql)
            RsTabela.Close()
            GeraNumeroSequenciaFechamento = gerencia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            ' On failure the error is logged and callers receive an empty string instead of a
            ' number.
            GeraNumeroSequenciaFechamento = ""
        End Try
    End Function

    Sub BloquearTecladoMouse(Bloquear As Boolean)
        Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Module
