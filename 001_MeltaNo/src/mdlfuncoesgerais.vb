Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports ACBrFramework
Imports ACBrFramework.ECF
Imports System.IO.Ports
Imports System.Collections
Imports Newtonsoft.Json
Imports System.Text
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraTab
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Module mdlfuncoesgerais


    Public frmDivisaoCupom As New frm_divisao_cupom
    Public latitudeCliente As String = "" 'ESSE CAMPO ESTA SENDO USADO PARA ENVIO DE FORMATO DO CONTROLE ESTACIONAMENTO ( PADRÃO OU COM NOME DO CLIENTE)
    Public longitudeCliente As String = "" 'ESSE CAMPO ESTA SENDO USADO PARA ENVIO LOGIN TERMINAL 
    Public notaModelo2Numero As Double = 0
    Public notaModelo2Serie As Double = 0
    Public notaModelo2Motivo As String = ""

#Region "BALANCAS"
    Public WithEvents BalancaAcbr As New ACBrFramework.BAL.ACBrBAL()
#End Region

#Region "ATRIBUTOS"

    Function VerificarFormAberto(ByVal frm As Form) As Boolean
        Try
            If frm.IsHandleCreated Then

            End If

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function


    Public descontoSobreServico As Boolean = False

#End Region

#Region "CLASSES"
    Public ConfiguracaoSistema As New cls_configuracao
#End Region

#Region "FUNCOES"

    Private Function EscapaValorSql(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(Valor))
    End Function

    Public Function ValidaOperadorSistema(CodigoInformado As String, SenhaInformada As String, ChecarSetor As String) As Boolean
        Dim SenhaInformadaCriptografada As String
        Try
            SenhaInformadaCriptografada = (SenhaInformada)
            SenhaInformadaCriptografada = SenhaInformadaCriptografada
            If CodigoInformado = CodigoMasterSistema And SenhaInformada = SenhaMasterSistema Then
                If IntegracaoSistemaGw = "1" Then
                    MsgBox("Não é possível o uso da senha master,operação cancelada!", vbCritical, "Gw")
                    Return False
                End If
                NomeUsuarioAbertura = "USUARIO MASTER"
                CodigoUsuarioAbertura = CodigoInformado
                EmailFuncionario = "suporte@sistema.example"
                CodigoGerente = CodigoInformado
                NomeGerente = "USUARIO MASTER"
                UsuarioMasterLogado = "SIM"
                Return True

            End If
            Sql = "select nome,sobrenome,perfil,email from gw_usuarios where codigo='" & EscapaValorSql(CodigoInformado) & "' and senha='" & EscapaValorSql(SenhaInformadaCriptografada) & "' and excluido=0 and desabilitado=0 and idloja='" & IDLOJA & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                PerfildoOperadorLogado = RsTabela!perfil

                If CodigoUsuarioAbertura = "" Then
                    NomeUsuarioAbertura = RsTabela!Nome & " " & RsTabela!sobrenome
                    CodigoUsuarioAbertura = CodigoInformado
                    EmailFuncionario = RsTabela!email
                End If

                CodigoGerente = CodigoInformado
                NomeGerente = RsTabela!Nome & " " & RsTabela!sobrenome
                RsTabela.Close()
                Return True
            Else
                RsTabela.Close()
                Return False

            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
            Return False
        End Try

    End Function
    Public Function ObtemNomeMes(NumeroMes As Object) As Object
        Try
            Select Case (NumeroMes)
                Case 1
                    Return "Janeiro"
                Case 2
                    Return "Fevereiro"
                Case 3
                    Return "Março"
                Case 4
                    Return "Abril"
                Case 5
                    Return "Maio"
                Case 6
                    Return "Junho"
                Case 7
                    Return "Julho"
                Case 8
                    Return "Agosto"
                Case 9
                    Return "Setembro"
                Case 10
                    Return "Outubro"
                Case 11
                    Return "Novembro"
                Case 12
                    Return "Dezembro"


            End Select
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Function
    Public Function ObterComprasMes(MesVendas As Object, AnoVendas As Object, IdEmpresa As Object) As Object
        Dim DataComparacao As DateTime
        Dim DataInicial As DateTime
        Dim DataFinal As DateTime
        Dim DtFimComparacao As String
        Dim DtIniComparacao As String
        Try
            DataInicial = CDate("01/" & MesVendas & "/" & AnoVendas)
            DataComparacao = DateAdd(DateInterval.Month, 1, DataInicial)
            DataFinal = DateAdd(DateInterval.Day, -1, DataComparacao)

            DtIniComparacao = FormataDataMysql(DataInicial)
            DtFimComparacao = FormataDataMysql(DataFinal)
            Sql = "select sum(total_nfe) as total from gw_compras_entrada where excluido=0 and bonificada=0 and finalizado=1 and idloja='" & EscapaValorSql(IdEmpresa) & "' and data_base>='" & DtIniComparacao & "' and data_base<='" & DtFimComparacao & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                If IsDBNull(RsTabela!total) = False Then
                    Return RsTabela!total
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
            Return 0
        End Try
    End Function
    Public Function ObterValorEstoqueEmpresa(DataEstoque As String, IdEstoque As String, SomenteProduto As Boolean) As Object

        Dim dtHistorico As Date
        Dim mesHistorico As Integer
        Dim comparaData As String
        Dim ValorEstoque As Double = 0
        Dim dtReferencia As String
        Dim dtComplemento As Date
        Dim ValorUnitario As Double
        Try
            If IsDate(DataEstoque) = True Then
                dtHistorico = CDate(DataEstoque)
                dtReferencia = dtHistorico
                mesHistorico = dtHistorico.Month
                dtHistorico = CDate(DataEstoque)
                Do While True
                    If dtHistorico.Month <> mesHistorico Then
                        Return 0
                    End If

                    dtReferencia = dtHistorico

                    dtComplemento = dtHistorico


                    comparaData = " idloja='" & EscapaValorSql(IdEstoque) & "' and data='" & FormataDataMysql(dtReferencia) & "' and setor_estoque<>'" & "" & "'"
                    Sql = "select DISTINCT codigo_produto from gw_historico_estoque where idloja='" & EscapaValorSql(IdEstoque) & "' and data='" & FormataDataMysql(dtReferencia) & "' and setor_estoque<>'" & "" & "'"
                    RealizaConecaoMysql(Sql)

                    If RsTabela.HasRows = True Then
                        Do While RsTabela.Read

                            Sql = "select id, codigo_produto,Descricao,grupo,subgrupo,setor_estoque,estoque_fator_compra_atual,estoque_fator_venda_atual, preco_compra,data, setor_estoque, codigo_produto,(estoque_fator_compra_atual * preco_compra ) as total, Und_venda,Und_compra, fator_compra from gw_historico_estoque " _
                            & "inner join (select max(id) as estoque from gw_historico_estoque where codigo_produto = '" & EscapaValorSql(RsTabela!codigo_produto) & "' and (" & comparaData & ") group by codigo_produto,setor_estoque) maxt on (gw_historico_estoque.id=maxt.estoque)" _
                            & "where codigo_produto = '" & EscapaValorSql(RsTabela!codigo_produto) & "' and (" & comparaData & ") group by codigo_produto,setor_estoque"
                            RealizaConecaoMysql2(Sql)
                            If RsTabela2.HasRows = True Then
                                Do While RsTabela2.Read
                                    If CDbl(RsTabela2!preco_compra) <= 0 Then
                                        Sql = "select preco_compra,fator_conversao from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdEstoque) & "' and codigo='" & EscapaValorSql(RsTabela!codigo_produto) & "'"
                                        RealizaConecaoMysql3(Sql)
                                        If RsTabela3.HasRows = True Then
                                            RsTabela3.Read()
                                            If CDbl(RsTabela3!preco_compra) > 0 Then
                                                ValorUnitario = CDbl(RsTabela3!preco_compra) / IIf(CDbl(RsTabela3!fator_conversao) = 0, 1, CDbl(RsTabela3!fator_conversao))
                                            Else
                                                ValorUnitario = 0
                                            End If
                                        Else
                                            ValorUnitario = 0
                                        End If
                                        RsTabela3.Close()
                                    Else
                                        ValorUnitario = CDbl(RsTabela2!preco_compra)
                                    End If
                                    ValorUnitario = ValorUnitario * CDbl(RsTabela2!estoque_fator_compra_atual)
                                    ValorEstoque = ValorEstoque + ValorUnitario
                                    ValorUnitario = 0
                                Loop
                            End If
                            RsTabela2.Close()
                        Loop
                        Exit Do
                    End If
                    RsTabela.Close()
                    dtHistorico = DateAdd(DateInterval.Day, -1, dtHistorico)
                Loop
                RsTabela.Close()

                Return ValorEstoque
            Else
                Return ValorEstoque
            End If

        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)

        End Try
    End Function


#End Region


#Region "GRAFICOS"

    Dim ImgGrafico As New DevExpress.XtraPrinting.ImageBrick
    Dim LarguraImagem As Integer
    Dim AlturaImagem As Integer
    Dim ModoPaisagemImpressao As Boolean
    Dim ps As New PrintingSystem
    Dim link As New PrintableComponentLink(ps)
    Dim GraficoRelatorio As String

#End Region


#Region "DECLARACOES DE VARIAVEIS"
    Public EmailFuncionario As String
    Public UsuarioMasterLogado As String
    Public CodigoClienteRecebimentoPenduraCortesia As String = ""
    Public NomeClienteRecebimentoPenduraCortesia As String = ""

    Public MapaPadrao As String = "GOOGLE"
    Public ImprimirFreePass As Boolean

    'utiliza essa palavra parapedir senha de cancelamento e no codigo do free pass 
    Public FreePassPalavraChave As String = ""
    Public SatUltimaHoraStatus As Date = Date.Now
    Public TefParametroOperacao As String = ""
    Public StrCodigoClientePenduraDelivery As String = ""
    Public StrNomeClientePenduraDelivery As String = ""

    Public FormBaseRecebimento As String
    Public FormObservacao As String
    'SENHA PARA DESBLOQUEAR A TELA DE VENDA
    Public SenhaBalcaoVenda As String
    Public CaminhoImagemClientes As String
    'RECEBIMENTO FECHAMENTO CAIXA
    Public FechamentoImprimirCuponsRecebidos As String

    'NFCe
    Public ModeloEmissorCupomFiscal As String = ""
    Public NFCeAtivo As Boolean = False
    Public PararTheardsBina As Boolean = False

    'Delivery
    Public StrCodigoClienteDelivery As String = ""
    'RECEBE O NUMERO BASE DO PEDIDO DELIVERY PARA ENVIAR POR SMS PARA NOTIFICAR O MOVIMENTO DO PEDIDO
    Public StrNumeroPedidoDeliveryBase As String = ""
    Public MensagemPadraoSatUsuario As String = ""

    'DELIVERY
    Public DddPadraoDelivery As String = "11"
    Public NaoDescontarDosProdutos As String = "0"

    'BANCO DE DADOS 
    Public IdExclusaoGeral As String = ""
    Public TempoEntregaDelivery As String
    'A VARIAVEL SENHA GERAL É DESTINADA PARA PERMITIR CANCELAMENTO SEM LOGAR O OPERADOR DO SISTEMA ,USAR COM CUIDADO 
    Public autorizacaoSenha As Boolean = False
    Public AutorizacaoGeralOperacao As Boolean = False

    Public AuteracaoCombo As Boolean = False

  
    'ESSA VARIAVEL ARMAZENA O NUMERO BASE OU SESSÃO SELECIONADA PELO CLIENTE(OPERADOR DO SISTEMA)
    Public NumeroGeralBase As String = ""
    Public VisualizarBalcaoTeclado, VisualizarBalcaoTouch, VisualizarCartaoTeclado, VisualizarCartaoTouch As Boolean
    Public RpsNumeroBilheteria As String = "" 'CONTADOR DE CUPONS RPS(RECIBOS PROVISÓRIOS DE SERVIÇO) DA BILHETERIA 
    Public RpsSerieBilheteria As String = "" 'SÉRIE DE RPS UTILIZADA NA BILHETERIA 
    Public VisualizarMesaTeclado, VisualizarMesaTouch As Boolean

    'CUPOM
    Public ImprimirAltercaoQtdProduto As Boolean = False

    'PEMERMITE A OPERADOR INSERIR DEBITO EM PENDURA
    Public InserirDebitoPendura As Boolean = False 'permite inserir debito em pendura
    Public MotivoGeral As String = "" ' armazena o motivo do cancelamento que pode ser de produto ou conta 
    Public PagamentoCreditoPendura As Boolean  'permite pagamento a crédito de pendura
    Public CancelametoCupomSelecionado As Boolean = False
    Public IdClienteCadastro As String 'DEFINI A ORIGEM DE CHAMADA 1=FINANCEIRO 2=CONTA RECEBER
    Public DetalhaRecebimentoCaixa As String = "1" 'COM ESSA VARIAVEL EU PROIBO O USUARIO DE REALIZAR A REABERTURA DE FECHAMENTO DE CAIXA
    Public CancelamentoTodoCartao As Boolean = False
    Public CancelamentoTodoCartaoBaixa As String = "0" ' CONTROLA O CANCELAMENTO POR BAIXADO CARTÃO 
    Public NumeroPedidoBaseGeral As String 'NUMERO BASE PARA CANCELAMENTO DE VENDAS
    Public ModuloVendaGeral As String 'ARMAZENA O MODELO DE VENDA SELECRIONADO COMO PADRAO FONTE DA VENDA 
    Public FechaContaSemServico As Boolean = False
    Public SatMensagemOperacao As String = "", SatMensagemSefaz As String = "" '  mensagem que é apresentada na tela de venda ,  é alterada de acordo com a mensagem emitida pelo sat 
    Public TelasDesabilitarCodigo As String
    Public ServidorSat As String = ""
    Public listNumeroAleatorio As New ArrayList()


  
    ' MANDA UM CONTROLE PARA SER IDENTIFICADO PELO TIMER DA TELA VENDAS TOUCH E VENDAS BALCAO ,DELIVERY E MESA TOUCH
    Public ModuloSelecionadoVendas As String = ""
    'apresenta o numero da conta informado pelo teclado pra cartão ou balcão 
    Public MesaCartaoInformadoTeclado As String = ""
    'DEFINE O DESTINO QUE ESTA SENDO ENVIADO PARA IMPRESSÃO 
    Public DestinoMesaCartao As String = "0"

    'BINA
    Public BinaHabilitado As Boolean = False
    Public ModeloBina(50) As String
    Public PortaBina(50) As String
    Public BinaIdentificador(50) As IcBoxClassLibrary.IcBox

    'CONSUMIDOR
    Public ConsumidorCpfCnpj As String
    Public ConsumidorNome As String
    Public ConsumidorEndereco As String
    Public IdProdutoMontagem As String

#End Region

    ' VARIAVEIS CONECTADA 
    Public Sql As String  'variavel sql 
    Public OperadorLogado As String  'variavel Operador Logado 
    Public NomeVersaoGw As String 'Variavel que armazena o nome da versão do Sistema
    Public SetorTrabalhoCaixa As String = "" 'CAMPO USADO PARA MOSTRAR ABA DE ADICIONAL 
    Public BaixaCheckOutEstoque As Boolean = False

    Public PedirSenhaCancelamentoBalcao As String

    'IMPRESSAO VIA PDF
    Public NomeRelatorioImpr As String
    'ALICOTA QUE EMPRESA SE ENQUADRA
    Public AlicotaEmpresa As String
    Public CodigoOperador As String
    'IDENTIFICADOR DE CODIGO DE OBSERVACAO QUE ESTA SENDO TRATADO 

    Public IdCodigoObservacao As String

    Public TabelaDados() As MySql.Data.MySqlClient.MySqlDataReader

    Public NumeroInicialAleatorio As Integer = 0
    Public NumeroFinalAleatorio As Integer = 9
    Public NumeroAleatorio As New Random()

    'MODULO DE COMANDAS

    Public NumeroFechamentoCaixa As String
    Public DataBaseMovimentoCaixa As String
    Public PeriodoCaixa As String


    Public LocalProcuraGeral As String
    Public FormDescontoChamada As String = ""
    Public ImpressaoContingenciaConta As String
    'HABILITA CORTE MANUAL DE ECF DURANTE IMPRESSÃO 
    Public CorteManualEcf As Boolean = False

    ' SEQUENCIAL DE CONTROLE PARA FORMAR O  PARA PODER DIVIDIR PRODUTOS DE FECHAMENTO DE CAIXA 
    Public NumeroSequencialCaixaFechamento As String
    Public IntegracaoCatraca As String

    Public IntegracaoCatracaFabricante, IntegracaoCatracaServidor, IntegracaoCatracaPasta As String
    'APRESENTA DOIS MODOS DE SELEÇÃO DE PENDURA 'CODIGO E LISTA'; ESSE CAMPO APONTA COMPARA VARIAVEL E APONTA PARA CAMPO DE NUM PANELINHA, LANÇANDO PENDURA LOGO SE FOR N UMERICO APONTANDO PARA PENDIURA DE RESPONSAVEL' 
    Public ModoSelecaoPendura As String
    'RESPONSAVEL PELO PREENCHIMENTO 
    'PENDURA
    Public ExisteInscricaoMunicipal As String
    'DECLARACAO DE TAXA DE ENTREGA EM DELIVERY
    Public ValorTaxaCobranca As String
    'DECLARACAO DE COBRANCA DE ENTREGA 
    Public TipoCobrancaDelivery As String
    Public EcfDeOlhoImposto As String
    'PRODUTO DE DETALHE  IDENTIFICA PRODUTO DE DESCONTO PARA ENVIO DE DADOS SAT 
    Public EcfDeOlhoImpostoProdutoDetalhe As String

    Public AceitarSaldoNegativoPendura As String
    'ESSE MODELO DE MAPA DEFINE SE A LISTA DO DELIVERY SERA TOUCH(COMO A DE MESA ) OU COMUM COMO A DE VENDA(BALCAO OU CARTÃO) ONDE PARA UM OU DOIS SE UTILIZA O NUMERO BASE 
    Public ControleMapaDelivery As String

    Public ImprimirListagemProdutosCancelados As String
    Public ImprimirListagemProdutosTransferidos As String
    Public ImprimirListagemCupomCancelados As String
    'COMANDA TOUCH 
    Public StrGerarSenhaVendaBalcao As String
 
    'SOLICTAR SENHA NO CANCELAMENTO DE PRODUTOS BALCAO INCLUINDO CONSULTAS DE CUMPONS DO BALCAO 
    Public PalavraChaveBalcao As String
    'ACRESCENTAR PRODUTOS DE HISTÓRICO NO FECHAMENTO DE CAIXA FÍSICO 
    Public ImprimirListaProdutosFechamentoCaixa As String = "1"
    'NÃO SERA IMPRESSO FECHAMENTO DE CAIXA  FÍSICO
    Public NaoImprimirFechamentoCaixa As String

    Public ImprimirCancelamentoProduto As String
    'ENVIO MENSAGEM PROMOCIONAL COMO PRINCIPAL 
    Public MensagemPromocionalEcf As String
    Public MensagemPromocionalEcfLinha1 As String
    Public MensagemPromocionalEcfLinha2 As String
    Public MensagemPromocionalEcfLinha3 As String
    'ACERTA UM PROCESSO DE DIVISAO DE PIZZA DE TAL UTILIZAÇÃO EM SETORES e oque tem valor maior 
    Public PizzaCobranca As String

    Public ArredondarValor As Boolean = True


    'NUMERO DE VIAS QUE SERA IMPRESSAO NA IMPRESSAO DE PENDURA  
    Public NumeroViasPendura As String
    'RECIBO DE PAGAMENTO CONTABILIZADO 
    Public ImprimirReciboPagamento As String
    Public EnvioSmsCliente As String

    ' IMPRIMIR PRODUTOS DE FAMILIA DO BALCÃO 
    Public ImprimirProdutosBalcao As String

    'BUSCA VARIAVEL NO ARQUIVO INI DO GW ,SE DEVE SER LANÇADO O SERVIÇO NA VENDA EM BALCÃO 
    Public StrCobrarServico As String
    Public ValorServicoCobrar As String

    'FECHAMENTO A CADA DIA 
    Public EnviaFechamentoCaixa As String

    'PEGA VARIAVEL DE AMBIENTE GW.INI QUE DEFINE SE IRA CALCULAR COMISSAO POR SETOR 
    Public ComissionamentoPorSetor As String

    'SOLICITA A DIVISAO DE PRODUTOS POR IMPRESSORAS 
    Public ImpressoraProducao As String

    'REALIZA REDUCAO Z NO FECHAMENTO DE CAIXA
    Public ReducaoZFechamentoCaixa As String

    'IMPRESSÃO TICKET POR PRODUTO NA TRANSFERENCIA DE SELECIONADOS TOUCH 
    Public Ticket1a1Balcao As String
    'IMPRESSÃO TICKET CODIGO DE BARRAS 
    Public TicketCodigoBarras As String

    'PEDI ATENDENTE CARTAO NA VENDA CARTAO

    'AREA DE CONTROLE DAS INTEGRACOES 
    Public IntegracaoEmpresa As String
    'NAO E IMPRESSO O PRODUTO DE VALOR ZERO NA DIVISAO DE CONTA POR ITEM 
    Public NaoImprimirProdutoPrecoZero As String

    Public EnviaFechamentoCaixaCentral As String
    Public ModoEspecialEcfEpson As String
    Public BoquetaHabilitado As String
    Public ArrendondamentoEcfBematech As String
    'INFORMA QUE PROTOCOLO DE ENTREGA SE INICIA COM ZERO OU NAO EM OPERACAO DELIVERY 
    'DESABILITADO,OU CODIGO PREIDENTIFICADO COM USO DE NOMES,OU CODIGO ADCIONADO 
    Public ControleClube As String

    'INFORMACOES DO EQUIPAMENTO FISCAL

    Public ModeloImpressoraFiscal As String
    Public PortaSerialImpressoraFiscal As String
    Public VelocidadeImpressoraFiscal As String


    'TEF 

    Public TefHabilitado As String
    Public TefVias As String
    Public TefModelo As ACBrFramework.TEFD.TefTipo
    Public TefCupomResumido As String
    Public TefCupomCompleto As String
    Public TefCupomCliente As String
    Public TefCupomLojista As String
    'CONTROLE DE OPERACAO DE TEF HABILITADO 
    '0- DÉBITO
    '1- CRÉDITO,
    '2- DÉBITO OU CRÉDITO
    Public TefPerguntarOperacaoTef As Boolean = False
    'VARIAVEL QUE LIBERA POR SENHA MASTER ALTERAR INFORMAÇÃO DE ECF 
    Public TefHabilitaAvulso As Boolean = False
    'VARIAVEIS DE ECF
    Public StrModeloEcf As String
    Public StrPortaEcf As String
    Public StrNumeroSerieEcf As String
    Public StrGavetaDinheiro As String
    'BALANCAS 
    Public BalancaCaixa As String
    Public ModeloBalancaCaixa As String
    Public PortaBalancaCaixa As String
    'INFORMA SE EMPRESA UTILIZA ALGUM MODELO DE POS ACOPLADO A UMA CONEXÃO WIFI 
    Public ControlePosWifi As String
    Public VelocidadeBalancaCaixa As String
    Public TefNumeroPedidoBaixa As String = ""
    Public TefMensagemRetorno As String = ""
    Public TefPagamentoConcluido As Boolean = False

    'MEDIA DE COMPRA ONDE EH ESTABELECIDO VALOR RECEITA SOBRE O NUMERO DE CLIENTES ATENDIDOS
    Public MediaCompra As String

    'CLASSIFICAÇÃO DA EMPRESA AGRUPANDO EMPRESAS BONIFICADAS E NAO BONIFICADAS 

    Public ClassificacaoEmpresa As String

    'BILHETERIA 
    Public BilheteiroIngressoHabilitado As Boolean = False
    Public BilheteiroServicoHabilitado As Boolean = False
    Public BilheteriaVendaIngresso As Boolean = True

    ' IDENTIFICA QUAL TELA É USADA COMO PRINCIPAL NO CASO DA VENDA 

    'ENDERECO SERVIDOR CENTRAL PARA CONEXÃO DE DOWNLOAD DE NOTAS 
    Public ServidorCentralNfe As String = ""

    Public FormTecladoVirtual As String
    'PERMITE ABERTURA DE TELCADO VIRTUAL 
    Public TecladoVirtual As String

    Public CampoCadastroClientes As String

    Public TelaTouch As Boolean

    Public FormCalculadora As String = ""

    'VARIAVEIS DO BANCO DE DADOS 

    Public PortaBancoGw As String


    'Perfil do Operador que esta logado no sistema 
    'PERMISÃO APRESENTADA PARA OPERADOR 
    ' REVINDO UM ARRAY DE DADOS PARA ADICIONAR  A VARIÁVEL ReDim Preserve 
    Public NumeroConexaoBd(9) As Integer
    Public NumeroConexaoBdRandows As Random

    Public RsTab(9) As MySql.Data.MySqlClient.MySqlDataReader
    Public ConexaoBd(9000) As MySql.Data.MySqlClient.MySqlConnection

    Public myCON2 As MySql.Data.MySqlClient.MySqlConnection
    ' ABERTURA DA 3° CONEXÃO DE BANCO DE DADOS ,ESSA CONEXAO SERA UTILIZADA APENAS EM TRANSFERENCIAS 
    Public myCON3 As MySql.Data.MySqlClient.MySqlConnection
    Public myCMD2 As MySql.Data.MySqlClient.MySqlCommand
    Public myCMD3 As MySql.Data.MySqlClient.MySqlCommand

    Public RsTabela2 As MySql.Data.MySqlClient.MySqlDataReader
    Public RsTabela3 As MySql.Data.MySqlClient.MySqlDataReader

    Public RsContador As New System.Data.DataTable


  

End Module
