Imports System.Printing
Imports NFe.Classes
Imports NFe.Classes.Informacoes.Emitente
Imports System.Text
Imports NFe.Utils
Imports NFe.Classes.Informacoes
Imports NFe.Classes.Informacoes.Detalhe
Imports System.Data.OleDb
Imports System.Math
Imports System.Net.Mail
Imports NFe.Classes.Informacoes.Pagamento
Imports NFe.Classes.Informacoes.Identificacao.Tipos
Imports System.ComponentModel
Imports NFe.Servicos
Imports NFe.Classes.Servicos.Tipos
Imports NFe.Classes.Servicos.Autorizacao
Imports NFe.Impressao
Imports System.Web
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Declared with upper bound 9, so it holds ten elements, indexes 0 to 9; RsTab below has the
    ''' same ten slots.
    ''' </summary>
    Public NumeroConexaoBd(9) As Integer
    Public RsTab(9) As MySql.Data.MySqlClient.MySqlDataReader
    Public FormBaseRecebimento As String
    ''' <summary>
    ''' The upper bound 9000 gives 9001 connection slots, indexes 0 to 9000, each Nothing until
    ''' assigned.
    ''' </summary>
    Public ConexaoBd(9000) As MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' A single Random shared by the whole module, created when the module is first used.
    ''' </summary>
    Public NumeroAleatorio As New System.Random()
    Public FormObservacao As String
    Public SenhaBalcaoVenda As String
    Public listNumeroAleatorio As New ArrayList()
    Public MesaCartaoInformadoTeclado As String = ""
    Public CaminhoImagemClientes As String
    Public DestinoMesaCartao As String = "0"
    Public FormDescontoChamada As String = ""
    Public FechamentoImprimirCuponsRecebidos As String

    Public CorteManualEcf As Boolean = False
    Public NFCeQrcodeNovaTag As Boolean = False
    Public nfceinfNFeSupl As Boolean
    ''' <summary>
    ''' Many settings here are kept as strings holding "1" or "0" rather than Booleans, so callers
    ''' compare them as text, as ValidaOperadorSistema does with IntegracaoSistemaGw = "1".
    ''' </summary>
    Public ImprimirListaProdutosFechamentoCaixa As String = "1"
    Public ArredondarValor As Boolean = True
    Public InformacoesComplementares As String = ""
    Public FormCalculadora As String = ""
    Public NFeEmissao As cls_nfe
    Public PagamentoCreditoPendura As Boolean
    Public IdClienteCadastro As String
    ''' <summary>
    ''' Together with NumeroFinalAleatorio, the defaults 0 to 9 match the 0 to 9 indexes of
    ''' NumeroConexaoBd and RsTab.
    ''' </summary>
    Public NumeroInicialAleatorio As Int32 = 0
    Public NumeroFinalAleatorio As Int32 = 9
    ''' <summary>
    ''' RsContador, ConfiguracaoGeral and NFeDoc are created with New when the module initializes,
    ''' so they are never Nothing unless reassigned.
    ''' </summary>
    Public RsContador As New DataTable
    Public ConfiguracaoGeral As New cls_configuracao
    Public NumeroPedidoBaseGeral As String
    Public NFeDoc As New NfeNFCe
    Public ModuloVendaGeral As String
    Public CodigoAtendente As String
    Public NomeAtendente As String
    Public TelasDesabilitarCodigo As String
    Public ConsumidorCpfCnpj As String
    Public ConsumidorNome As String
    Public ConsumidorEndereco As String
    Public IdProdutoMontagem As String
    Public NumeroFechamentoCaixa As String
    Public DataBaseMovimentoCaixa As String
    Public PeriodoCaixa As String
    Public LocalProcuraGeral As String
    Public ImpressaoContingenciaConta As String
    Public NumeroSequencialCaixaFechamento As String
    Public NaoDescontarDosProdutos As String = "0"
    Public IdExclusaoGeral As String = ""
    Public IntegracaoCatraca As String
    Public IntegracaoCatracaFabricante As String
    Public IntegracaoCatracaServidor As String
    Public IntegracaoCatracaPasta As String
    Public MsgErroNfe As String = ""
    Public autorizacaoSenha As Boolean = False
    Public AutorizacaoGeralOperacao As Boolean = False
    Public AuteracaoCombo As Boolean = False
    Public NumeroGeralBase As String = ""
    ''' <summary>
    ''' Defaults to the synchronous indicator from the NFe library's service types.
    ''' </summary>
    Public MetodoNFEcEmissao As NFe.Classes.Servicos.Tipos.IndicadorSincronizacao = NFe.Classes.Servicos.Tipos.IndicadorSincronizacao.Sincrono
    Public InserirDebitoPendura As Boolean = False
    Public MotivoGeral As String = ""
    Public RegimeTriburarioIss As String = ""
    Public CancelametoCupomSelecionado As Boolean = False
    Public ModoSelecaoPendura As String
    Public ExisteInscricaoMunicipal As String
    Public DetalhaRecebimentoCaixa As String = "1"
    Public ValorTaxaCobranca As String
    Public TipoCobrancaDelivery As String
    Public EcfDeOlhoImposto As String
    Public EcfDeOlhoImpostoProdutoDetalhe As String
    Public AceitarSaldoNegativoPendura As String
    Public CancelamentoTodoCartao As Boolean = False
    Public CancelamentoTodoCartaoBaixa As String = "0"
    Public FechaContaSemServico As Boolean = False
    Public ControleMapaDelivery As String
    ' Some callers name it as mdlfuncoesgerais.WritePrivateProfileString, so the INI write stays a member here.
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        ' Passes all four arguments straight to the Kernel32 call and returns its integer result
        ' unchanged; the Win32 call returns zero when the write fails.
        Return Kernel32.WritePrivateProfileString(lpAppName, lpKeyName, lpString, lpFileName)
    End Function
    Public ImprimirListagemProdutosCancelados As String
    Public ImprimirListagemProdutosTransferidos As String
    Public ImprimirListagemCupomCancelados As String
    Public StrGerarSenhaVendaBalcao As String
    Public PalavraChaveBalcao As String
    Public NaoImprimirFechamentoCaixa As String
    Public ImprimirCancelamentoProduto As String
    Public MensagemPromocionalEcf As String
    Public MensagemPromocionalEcfLinha1 As String
    Public MensagemPromocionalEcfLinha2 As String
    Public MensagemPromocionalEcfLinha3 As String
    Public RegimeIss As String
    Public PizzaCobranca As String
    Public MensagemPromocionalEcfTitulo As String
    Public NumeroViasPendura As String
    Public ImprimirReciboPagamento As String
    Public EnvioSmsCliente As String
    Public ImprimirProdutosBalcao As String
    Public StrCobrarServico As String
    Public ValorServicoCobrar As String
    Public EnviaFechamentoCaixa As String
    Public ComissionamentoPorSetor As String
    Public ImpressoraProducao As String
    Public ReducaoZFechamentoCaixa As String
    Public Ticket1a1Balcao As String
    Public TicketCodigoBarras As String
    Public PedirAtendenteCartao As String
    Public IntegracaoEmpresa As String
    Public NaoImprimirProdutoPrecoZero As String
    Public EnviaFechamentoCaixaCentral As String
    Public ModoEspecialEcfEpson As String
    Public BoquetaHabilitado As String
    Public ArrendondamentoEcfBematech As String
    Public ControleClube As String
    Public ModeloImpressoraFiscal As String
    Public PortaSerialImpressoraFiscal As String
    Public VelocidadeImpressoraFiscal As String
    Public TefHabilitado As String
    Public TefVias As String
    Public TefModelo As String
    Public TefCupomResumido As String
    Public TefCupomCompleto As String
    Public TefCupomCliente As String
    Public TefCupomLojista As String
    Public StrModeloEcf As String
    Public StrPortaEcf As String
    Public StrNumeroSerieEcf As String
    Public StrGavetaDinheiro As String
    Public BalancaCaixa As String
    Public ModeloBalancaCaixa As String
    Public PortaBalancaCaixa As String
    Public ControlePosWifi As String
    Public MediaCompra As String
    Public ClassificacaoEmpresa As String
    Public FormPrincipalVendas As String
    Public FormTecladoVirtual As String
    Public TecladoVirtual As String
    Public CampoCadastroClientes As String

    Public ServidorBancoGw As String
    Public UsuarioBancoGw As String
    Public PortaBancoGw As String
    Public SenhaBancoGw As String
    Public PortaWamp As String
    Public PastaSat As String
    Public PastaWww As String
    Public PerfilOperadorSistema As String
    Public PerfilUsuarioSistema As String
    ''' <summary>
    ''' Shared query text: each function below builds its SQL into Sql and passes it to a
    ''' RealizaConecaoMysql helper, so any value left here is overwritten by the next query.
    ''' </summary>
    Public Sql As String
    Public OperadorLogado As String
    Public NomeVersaoGw As String
    Public NomeRelatorioImpr As String
    Public AlicotaEmpresa As String
    Public CodigoOperador As String
    Public IdCodigoObservacao As String
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is sized with ReDim.
    ''' </summary>
    Public TabelaDados() As MySql.Data.MySqlClient.MySqlDataReader
    Public myCON As MySql.Data.MySqlClient.MySqlConnection
    Public myCON2 As MySql.Data.MySqlClient.MySqlConnection
    Public myCMD As MySql.Data.MySqlClient.MySqlCommand
    Public myCON3 As MySql.Data.MySqlClient.MySqlConnection
    Public myCMD2 As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' RsTabela, RsTabela2 and RsTabela3 are read right after RealizaConecaoMysql,
    ''' RealizaConecaoMysql2 and RealizaConecaoMysql3. ObterValorEstoqueEmpresa keeps all three open
    ''' at once, nested, so they must stay separate readers.
    ''' </summary>
    Public RsTabela As MySql.Data.MySqlClient.MySqlDataReader
    Public RsTabela2 As MySql.Data.MySqlClient.MySqlDataReader
    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned.
    ''' </summary>
    Public NumeroConexaoBdRandows As System.Random
    Public myCMD3 As MySql.Data.MySqlClient.MySqlCommand
    Public RsTabela3 As MySql.Data.MySqlClient.MySqlDataReader

    Private LarguraImagem As Integer
    Private AlturaImagem As Integer
    Private ModoPaisagemImpressao As Boolean
    Private GraficoRelatorio As String
    Public TelaTouch As Boolean

    Public CodigoUsuarioAbertura As String
    Public NomeUsuarioAbertura As String
    Public PerfildoOperadorLogado As String
    Public CodigoGerente As String
    Public NomeGerente As String
    Public EmailFuncionario As String
    Public UsuarioMasterLogado As String

    ''' <summary>
    ''' These three are initialized in declaration order, so ps already exists when link is built on
    ''' it two lines below.
    ''' </summary>
    Private ImgGrafico As DevExpress.XtraPrinting.ImageBrick = New DevExpress.XtraPrinting.ImageBrick()
    Private ps As DevExpress.XtraPrinting.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem()
    Private link As PrintableComponentLink = New PrintableComponentLink(ps)

    Public Function VerificarFormAberto(ByVal frm As Form) As Boolean
        Try
            If frm.IsHandleCreated = True Then
            End If
        Catch ex As Exception
            ' Any exception, such as the one raised when frm is Nothing, is passed to
            ' GravaErroGeral with the message in both arguments.
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function

    Public Function ValidaOperadorSistema(ByVal CodigoInformado As String, ByVal SenhaInformada As String, ByVal ChecarSetor As String) As Boolean
        'um ve qual é o perfil do usuário
        Dim UsuarioPerfil As String = Nothing
        Dim PerfilPermitido As String = Nothing
        Try
            'deixar de fora da criptografia usuario master do sistema
            Dim SenhaCriptografada As String = SenhaInformada
            SenhaCriptografada = SenhaCriptografada

            ' The master code and password are checked against CodigoMasterSistema and
            ' SenhaMasterSistema before any database lookup, so the master login works even when
            ' gw_usuarios is empty or unreachable.
            If CodigoInformado = CodigoMasterSistema And SenhaInformada = SenhaMasterSistema Then
                ' When IntegracaoSistemaGw is "1", the master login is refused with a message box
                ' and none of the session fields are touched.
                If IntegracaoSistemaGw = "1" Then
                    MsgBox("Não é possível o uso da senha master,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
                ' On master login the opening-user, manager and email fields are filled with fixed
                ' values and UsuarioMasterLogado becomes "SIM". PerfildoOperadorLogado is left as
                ' it was.
                NomeUsuarioAbertura = "USUARIO MASTER"
                CodigoUsuarioAbertura = CodigoInformado
                EmailFuncionario = "suporte@empresa.example"
                CodigoGerente = CodigoInformado
                NomeGerente = "USUARIO MASTER"
                UsuarioMasterLogado = "SIM"
                Return True
            Else
                ' If(x, "") turns a Nothing code or password into an empty string before escaping.
                ' A row matches only when the code and password both match, the user is neither
                ' deleted nor disabled, and it belongs to the current Idloja.
                Sql = "select nome,sobrenome,perfil,email from gw_usuarios where codigo='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(CodigoInformado, "")) & "' and senha='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(SenhaCriptografada, "")) & "' and excluido=0 and desabilitado=0 and idloja='" & TextoSql(Idloja) & "'"
                RealizaConecaoMysql(Sql)
                ' Only the first matching row is read. If several users share a code and password,
                ' the first row the database returns wins.
                If RsTabela.HasRows = True Then
                    RsTabela.Read()
                    PerfildoOperadorLogado = RsTabela("perfil")
                    'Somente registra o operador da abertura quando ainda não houver um
                    If CodigoUsuarioAbertura = "" Then
                        NomeUsuarioAbertura = RsTabela("Nome") & " " & RsTabela("sobrenome")
                        CodigoUsuarioAbertura = CodigoInformado
                        EmailFuncionario = RsTabela("email")
                    End If
                    'Insere os dados da autenticação
                    CodigoGerente = CodigoInformado
                    NomeGerente = RsTabela("Nome") & " " & RsTabela("sobrenome")
                    ' The shared reader is closed on both branches before returning, so the next
                    ' query can reuse RsTabela.
                    RsTabela.Close()
                    Return True
                Else
                    RsTabela.Close()
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Any exception, including a failed connection, is treated as a rejected login and
            ' returns False without being logged.
            Return False
        End Try
    End Function

    Public Function ObtemNomeMes(ByVal NumeroMes) As Object
        Try
            ' Numbers 1 to 12 map to Portuguese month names. Any other value matches no Case, and
            ' the function returns Nothing, the default for Object.
            Select Case NumeroMes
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
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function
    Public Function ObterComprasMes(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa) As Object
        Dim DataInicio As Date
        Dim DataTermino As Date
        Try
            ' The string is built day first, "01/" & month & "/" & year, so CDate reads it
            ' correctly only under a culture that uses day/month/year order.
            DataInicio = CDate("01/" & MesVendas & "/" & AnoVendas)
            ' Going to day 1 of the next month and stepping back one day gives the real last day
            ' of the month. For month 2 in a leap year, the 1st of month 3 minus one day is the
            ' 29th.
            DataTermino = DateAdd(DateInterval.Month, 1, DataInicio)
            DataTermino = DateAdd(DateInterval.Day, -1, DataTermino)
            Dim DataE1 As String
            Dim DataE2 As String
            DataE1 = FormataDataMysql(DataInicio)
            DataE2 = FormataDataMysql(DataTermino)

            'Selecionando soma das compras
            Sql = "select sum(total_nfe) as total from gw_compras_entrada where excluido=0 and bonificada=0 and finalizado=1 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & DataE1 & "' and data_base<='" & DataE2 & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                ' SUM returns NULL when no row matches, and that case gives 0 rather than DBNull.
                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Every failure, including an unparsable month or year, returns 0 silently, so callers
            ' cannot tell an error from a month with no purchases.
            Return 0
        End Try
    End Function
    Public Function ObterValorEstoqueEmpresa(ByVal DataEstoque As String, ByVal IdEstoque As String, ByVal SomenteProduto As Boolean) As Object
        On Error GoTo Trata_Erro
        Dim RetornoResultado2 As Object
        Dim Retorno As Double = 0
        Dim DataBase As Date
        Dim MES As Integer
        Dim SqlSetoresAssociados As String
        Dim DataBase2 As String
        ' Input that is not a valid date skips the whole search and reaches Exit Function, so the
        ' result is Nothing rather than 0.
        If IsDate(DataEstoque) = True Then
            DataBase = CDate(DataEstoque)
            DataBase2 = DataBase
            ' MES fixes the month of the requested date. The loop walks backwards one day at a
            ' time but gives up once it would cross into the previous month.
            MES = DataBase.Month
            DataBase = DataEstoque
            Do

                If DataBase.Month = MES Then
                    'ok esta dentro do mes mesmo
                    DataBase2 = CDate(DataBase)
                    'Data do dia
                    SqlSetoresAssociados = " idloja='" & TextoSql(IdEstoque) & "' and data='" & FormataDataMysql(DataBase2) & "' and setor_estoque<>'" & "" & "'"
                    'selecionar um produto por dia
                    Sql = "select DISTINCT codigo_produto from gw_historico_estoque where idloja='" & TextoSql(IdEstoque) & "' and data='" & FormataDataMysql(DataBase2) & "' and setor_estoque<>'" & "" & "'"
                    RealizaConecaoMysql(Sql)
                    If RsTabela.HasRows = True Then
                        Do While RsTabela.Read
                            Dim PrecoCompra As Double = 0
                            ' The subquery keeps the highest id per product and setor_estoque for
                            ' that day, the latest snapshot. Grouping then yields one row per
                            ' setor, so a product kept in two setores adds two amounts.
                            Sql = "select id, codigo_produto,Descricao,grupo,subgrupo,setor_estoque,estoque_fator_compra_atual,estoque_fator_venda_atual, preco_compra,data, setor_estoque, codigo_produto,(estoque_fator_compra_atual * preco_compra ) as total, Und_venda,Und_compra, fator_compra from gw_historico_estoque inner join (select max(id) as estoque from gw_historico_estoque where codigo_produto = '" & TextoSql(RsTabela("codigo_produto")) & "' and (" & SqlSetoresAssociados & ") group by codigo_produto,setor_estoque) maxt on (gw_historico_estoque.id=maxt.estoque)"
                            Sql = Sql & " where codigo_produto = '" & TextoSql(RsTabela("codigo_produto")) & "' and (" & SqlSetoresAssociados & ") group by codigo_produto,setor_estoque"

                            RealizaConecaoMysql2(Sql)
                            If RsTabela2.HasRows = True Then
                                Do While RsTabela2.Read
                                    ' A zero or negative history price falls back to the catalogue
                                    ' price, divided by fator_conversao with 0 treated as 1. For
                                    ' example, a catalogue price of 12 with a factor of 6 gives a
                                    ' unit cost of 2.
                                    If RsTabela2("preco_compra") <= 0 Then
                                        Sql = "select preco_compra,fator_conversao from gw_produto where excluido=0 and idloja='" & TextoSql(IdEstoque) & "' and codigo='" & TextoSql(RsTabela("codigo_produto")) & "'"
                                        RealizaConecaoMysql3(Sql)
                                        If RsTabela3.HasRows = True Then
                                            RsTabela3.Read()
                                            If RsTabela3("preco_compra") > 0 Then
                                                PrecoCompra = RsTabela3("preco_compra") / IIf(RsTabela3("fator_conversao") = 0, 1, RsTabela3("fator_conversao"))
                                            Else
                                                PrecoCompra = 0
                                            End If
                                        Else
                                            PrecoCompra = 0
                                        End If
                                        RsTabela3.Close()
                                    Else
                                        PrecoCompra = RsTabela2("preco_compra")

                                    End If
                                    ' The unit cost times estoque_fator_compra_atual is added to
                                    ' the running total. With a unit cost of 2 and 5 units in
                                    ' stock, the total grows by 10. PrecoCompra is reset so the
                                    ' next row starts from zero.
                                    PrecoCompra = PrecoCompra * RsTabela2("estoque_fator_compra_atual")
                                    Retorno = Retorno + PrecoCompra
                                    PrecoCompra = 0
                                Loop
                            End If
                            RsTabela2.Close()

                        Loop
                        ' Only the first day found, counting back from DataEstoque, is summed. The
                        ' result is the stock value of the most recent day in that month that has
                        ' history.
                        Exit Do
                    Else
                        'como não foi achado nenhum produto neste dia pois pode ser um domingo por exemplo
                        'diminuir um dia e seguir pra próxima busca
                        RsTabela.Close()
                        ' A day with no rows, such as a day with no movement, moves the search one
                        ' day back. Starting on the 3rd with no rows on the 3rd, 2nd or 1st, the
                        ' next date falls in the previous month, and the function returns 0.
                        DataBase = DateAdd(DateInterval.Day, -1, DataBase)
                    End If
                    RsTabela.Close()
                Else
                    Return 0
                    'sai do do loop se não estiver mais dentro do mes
                End If

            Loop

            'verifica com os produtos e seleciona as ultimas todas as entradas
            'realizando a soma do ultimo estoque e com o preco de compra quando a data dela for igual a do mes pesquisado
            RsTabela.Close()
            Return Retorno
        End If

        Exit Function
Trata_Erro:
        ' Err.Number and Err.Description go to the log. RetornoResultado2 is never assigned, so an
        ' error yields Nothing.
        GravaErroGeral(Err.Number, Err.Description)
        Return RetornoResultado2
    End Function
    Public Function ObterPorcentagemValor(ByVal ValorBase, ByVal ValorPrincipal) As Object
        On Error GoTo Trata_Erro
        Dim ValorBase2 As Double = CDbl(ValorBase)
        Dim ValorPrincipal2 As Double = CDbl(ValorPrincipal)
        'aplicando regra para retornar a porcentagem
        Dim RetornoResultado2 As Object
        Dim Retorno As Double = 0
        ' The result is the share of ValorBase in ValorPrincipal as a percentage; 25 over 200
        ' gives 12.5. Double division by zero does not raise an error but gives Infinity, or NaN
        ' for 0 over 0.
        Retorno = (ValorBase2 / ValorPrincipal2) * 100
        Return Retorno
Trata_Erro:
        ' The label is reached only through On Error, for example when CDbl cannot convert an
        ' argument. It logs the error and returns Nothing.
        GravaErroGeral(Err.Number, Err.Description)
        Return RetornoResultado2
    End Function

    Public Function ObterComissaoPeriodo(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa) As Object
        Dim DataInicio As Date
        Dim DataTermino As Date
        Try
            ' Month range built the same way as in ObterComprasMes: day 1 to the last day, both
            ' inclusive, under day-first date parsing.
            DataInicio = CDate("01/" & MesVendas & "/" & AnoVendas)
            DataTermino = DateAdd(DateInterval.Month, 1, DataInicio)
            DataTermino = DateAdd(DateInterval.Day, -1, DataTermino)
            Dim DataE1 As String
            Dim DataE2 As String
            DataE1 = FormataDataMysql(DataInicio)
            DataE2 = FormataDataMysql(DataTermino)

            'Selecionando soma das comissões
            Sql = "select sum(valor_comissao) as total from gw_financeiro_comissao where excluido=0 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & DataE1 & "' and data_base<='" & DataE2 & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Unlike the purchase and sales totals, an exception here is logged and the function
            ' falls through to return Nothing instead of 0.
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Function

    Public Function ObterVendasMes(ByVal MesVendas, ByVal AnoVendas, ByVal IdEmpresa) As Object
        Dim DataInicio As Date
        Dim DataTermino As Date
        Try
            DataInicio = CDate("01/" & MesVendas & "/" & AnoVendas)
            DataTermino = DateAdd(DateInterval.Month, 1, DataInicio)
            DataTermino = DateAdd(DateInterval.Day, -1, DataTermino)
            Dim DataE1 As String
            Dim DataE2 As String
            DataE1 = FormataDataMysql(DataInicio)
            DataE2 = FormataDataMysql(DataTermino)

            'Selecionando soma das vendas
            'a comeco com select de vendas inteiras
            Sql = "select sum(total_produto) as total from gw_produto_mov where excluido=0 and idloja='" & TextoSql(IdEmpresa) & "' and data_base>='" & DataE1 & "' and data_base<='" & DataE2 & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                RsTabela.Read()
                If IsDBNull(RsTabela("total")) = False Then
                    Return RsTabela("total")
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Failures return 0 without logging, the same as ObterComprasMes.
            Return 0
        End Try
    End Function

End Module
