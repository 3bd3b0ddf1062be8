' Loads store-level and cash-register-level settings from MySQL into shared module variables,
' keeps a per-store, per-register closing counter, validates Brazilian CPF and CNPJ numbers by
' their check digits, and strips accents from text. The database routines share the global Sql
' string and the RsTabela reader that RealizaConecaoMysql fills, so each one closes RsTabela
' before the next query. Errors in the database routines are logged through GravaErroGeral rather
' than raised.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.Reflection

Partial Module mdlfuncoesgerais
  
    ''' <summary>
    ''' Reads one gw_configuracao row for Idloja and then one gw_config_cx row for NumeroCaixa,
    ''' copying columns into module variables. When a row is missing, the variables for that table
    ''' keep whatever values they already held. Any failure, such as a NULL column that cannot
    ''' convert, stops the remaining assignments and is logged.
    ''' </summary>
    Function ObtemConfiguracaoLoja()
        Try

            'CONFIGURACOES DA LOJA
            Sql = "select * from gw_configuracao where idloja='" & MySqlHelper.EscapeString(Idloja & "") & "'"
            RealizaConecaoMysql(Sql)
            ' Only the first matching row is read, even if several rows share this idloja.
            If RsTabela.HasRows Then
                RsTabela.Read()
                IntegracaoCatraca = RsTabela!integracao_catraca
                IntegracaoCatracaFabricante = RsTabela!integracao_fabricante
                IntegracaoCatracaServidor = RsTabela!integracao_servidor
                IntegracaoCatracaPasta = RsTabela!integracao_pasta
                ModoSelecaoPendura = RsTabela!pendura_padrao
                ExisteInscricaoMunicipal = RsTabela!ecf_incricao_municipal
                ' Zero or negative fees are stored as 0.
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
                ' The combined message is reset here, but each Linha variable is set only when its
                ' message is non-empty, so an empty message keeps the previous Linha value.
                MensagemPromocionalEcf = ""
                If RsTabela!mensagem1 <> "" Then
                    MensagemPromocionalEcf = RsTabela!mensagem1
                    ' Each printed line is cut to its first 56 characters, while
                    ' MensagemPromocionalEcf keeps the full text.
                    MensagemPromocionalEcfLinha1 = Mid(RsTabela!mensagem1, 1, 56)
                End If
                If RsTabela!mensagem2 <> "" Then
                    ' Messages are joined with line breaks. If mensagem1 is empty and mensagem2 is
                    ' not, the result starts with a line break.
                    MensagemPromocionalEcf = MensagemPromocionalEcf & vbNewLine & RsTabela!mensagem2
                    MensagemPromocionalEcfLinha2 = Mid(RsTabela!mensagem2, 1, 56)
                End If
                If RsTabela!mensagem3 <> "" Then
                    MensagemPromocionalEcf = MensagemPromocionalEcf & vbNewLine & RsTabela!mensagem3
                    MensagemPromocionalEcfLinha3 = Mid(RsTabela!mensagem3, 1, 56)
                End If
                PizzaCobranca = RsTabela!pizza_maiorpreco
                ' The number of copies is fixed at "1" and is not read from the row.
                NumeroViasPendura = "1"
                ImprimirReciboPagamento = RsTabela!imprimir_recibo
                EnvioSmsCliente = RsTabela!envio_fechamento
                ImprimirProdutosBalcao = RsTabela!imprimir_produtos_balcao
                StrCobrarServico = RsTabela!cobrar_servico
                ValorServicoCobrar = RsTabela!valor_servico
                EnviaFechamentoCaixa = RsTabela!envio_fechamento_caixa
                ComissionamentoPorSetor = RsTabela!comissao_setor
                ImpressoraProducao = RsTabela!impressora_producao
                ReducaoZFechamentoCaixa = RsTabela!reducao_z
                Ticket1a1Balcao = RsTabela!ticket_unitario
                TicketCodigoBarras = RsTabela!ticket_barra
                PedirAtendenteCartao = RsTabela!atendente_cartao
                IntegracaoEmpresa = RsTabela!integracao
                NaoImprimirProdutoPrecoZero = RsTabela!preco_zero
                EnviaFechamentoCaixaCentral = RsTabela!envio_fechamento_caixa
            End If
            ' Closed before the next query reuses RsTabela.
            RsTabela.Close()

            'configuracao de caixa
            Sql = "select * from gw_config_cx where numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "'"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                RsTabela.Read()
                ModoEspecialEcfEpson = RsTabela!epson_especial
                BoquetaHabilitado = RsTabela!boqueta_ativar
                ArrendondamentoEcfBematech = RsTabela!arrendondamento
                ControleClube = RsTabela!controle_clube
                ModeloImpressoraFiscal = RsTabela!modelo_ecf
                ' Maps the names COM1 through COM9 to the numbers 1 through 9 and passes any other
                ' value through unchanged.
                Select Case RsTabela!porta_serial_ecf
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
                        PortaSerialImpressoraFiscal = RsTabela!porta_serial_ecf
                End Select
                PortaSerialImpressoraFiscal = RsTabela!porta_serial_ecf
                TefHabilitado = RsTabela!TEF
                TefVias = RsTabela!vias_tef
                TefModelo = RsTabela!modelo_tef
                TefCupomResumido = RsTabela!cupom_resumido
                TefCupomCompleto = RsTabela!cupom_completo
                TefCupomCliente = RsTabela!cupom_cliente
                TefCupomLojista = RsTabela!cupom_lojista
                StrModeloEcf = RsTabela!modelo_ecf
                StrPortaEcf = RsTabela!porta_serial_ecf
                StrNumeroSerieEcf = RsTabela!numero_serie_ecf
                StrGavetaDinheiro = RsTabela!gaveta
                BalancaCaixa = RsTabela!balanca
                ModeloBalancaCaixa = RsTabela!modelo_balanca
                PortaBalancaCaixa = RsTabela!porta_serial_balanca
                ControlePosWifi = RsTabela!controle_poswifi
            End If
            RsTabela.Close()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Reads the counter for this store and register, adds one, and writes it back. If no row
    ''' exists yet, it inserts a row with 1. Example: a stored 41 becomes 42, which is written and
    ''' returned. The read and the write are separate statements with no lock between them.
    ''' </summary>
    Function GeraNumeroSequenciaFechamento()
        Try
            Sql = "select * from gw_abertura_sequencia where idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "'"
            RealizaConecaoMysql(Sql)
            Dim sequencia As Double
            If RsTabela.HasRows Then
                RsTabela.Read()
                sequencia = RsTabela!sequencia
                sequencia = sequencia + 1
                ' The Double is placed in the SQL text without quotes escaping, which is enough
                ' because it holds only digits.
                Sql = "update gw_abertura_sequencia set sequencia='" & sequencia & "' where idloja='" & MySqlHelper.EscapeString(Idloja & "") & "' and numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "'"
            Else
                sequencia = 1
                Sql = "insert into gw_abertura_sequencia (idloja,numero_caixa,sequencia) values ('" & MySqlHelper.EscapeString(Idloja & "") & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','1')"
            End If
            ' Runs the update or insert built above through the same helper, and the reader it
            ' leaves behind is closed next.
            RealizaConecaoMysql(Sql)
            RsTabela.Close()
            Return sequencia
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
            ' On failure the function returns an empty string instead of a number, so callers may
            ' receive either type.
            Return ""
        End Try
    End Function


    Sub BloquearTecladoMouse(ByVal Bloquear As Boolean)
        Try

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Accepts only bare digits with 11 characters (CPF) or 14 characters (CNPJ) after trimming, so
    ''' punctuated input fails the length test. A non-digit character makes CInt throw, and the
    ''' catch returns False.
    ''' </summary>
    Public Function ValidacaoCPFCNPJ(ByVal CpfCnpj As String) As Boolean
        Try
            Dim d1 As Integer
            Dim dg1 As Integer
            Dim d2 As Integer
            Dim rg As Integer
            Dim Num(13) As Integer
            ' CPFs made of one repeated digit pass the check-digit arithmetic, so they are
            ' rejected explicitly.
            Dim cpfsInvalidos() As String = {"00000000000", "11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"}

            CpfCnpj = CpfCnpj.Trim()

            If (CpfCnpj.Length = 11) Or (CpfCnpj.Length = 14) Then
                If CpfCnpj.Length = 11 Then

                    For n As Integer = 0 To cpfsInvalidos.Length - 1
                        If (Not (CpfCnpj.Length = 11) Or cpfsInvalidos(n).Equals(CpfCnpj)) Then
                            Return False
                        End If
                    Next

                    ' Pass 0 checks the tenth digit from the first nine using weights 10 down to
                    ' 2. Pass 1 checks the eleventh digit from the first ten using weights 11 down
                    ' to 2.
                    For nCount As Integer = 0 To 1
                        d1 = 0

                        For Nloop As Integer = 0 To 8 + (nCount)
                            d1 = d1 + ((CInt(CpfCnpj.Substring(Nloop, 1)) * ((10 + nCount) - Nloop)))
                        Next

                        ' The digit is 11 minus (sum mod 11), and a result of 10 or 11 becomes 0.
                        ' Example with 11144477737: the first pass sums
                        ' 1·10+1·9+1·8+4·7+4·6+4·5+7·4+7·3+7·2=162, 162 mod 11=8, and 11−8=3,
                        ' which matches the tenth digit. The second pass gives 224, 224 mod 11=4,
                        ' and 11−4=7, which matches the eleventh digit.
                        dg1 = 11 - (d1 - (Int(d1 / 11) * 11))

                        If ((dg1 = 10) Or (dg1 = 11)) Then
                            dg1 = 0
                        End If

                        If (dg1 <> CInt(CpfCnpj.Substring((9 + nCount), 1))) Then
                            Return False
                        End If
                    Next

                    Return True
                Else
                    ' Num has indexes 0 to 13, so exactly the 14 CNPJ digits are copied, each
                    ' converted implicitly to Integer.
                    For n As Integer = 0 To (Num.Length - 1)
                        Num(n) = CpfCnpj.Substring(n, 1)
                    Next

                    ' The first check digit uses weights 5,4,3,2,9,8,7,6,5,4,3,2 on the first
                    ' twelve digits.
                    d1 = (((((((((((Num(0) * 5) + (Num(1) * 4)) + (Num(2) * 3)) + (Num(3) * 2)) + (Num(4) * 9)) + (Num(5) * 8)) + (Num(6) * 7)) + (Num(7) * 6)) + (Num(8) * 5)) + (Num(9) * 4)) + (Num(10) * 3)) + (Num(11) * 2)
                    ' This gives the remainder of the sum divided by 11, computed with Int.
                    d1 = d1 - (11 * Int(d1 / 11))

                    ' A remainder of 0 or 1 gives check digit 0, and any other remainder r gives
                    ' 11−r.
                    If ((d1 = 0) Or (d1 = 1)) Then
                        rg = 0
                    Else
                        rg = (11 - d1)
                    End If

                    If (rg = Num(12)) Then
                        ' The second check digit repeats the method with weights
                        ' 6,5,4,3,2,9,8,7,6,5,4,3,2 over the first thirteen digits, including the
                        ' verified first check digit.
                        d2 = ((((((((((((Num(0) * 6) + (Num(1) * 5)) + (Num(2) * 4)) + (Num(3) * 3)) + (Num(4) * 2)) + (Num(5) * 9)) + (Num(6) * 8)) + (Num(7) * 7)) + (Num(8) * 6)) + (Num(9) * 5)) + (Num(10) * 4)) + (Num(11) * 3)) + (Num(12) * 2)
                        d2 = d2 - (11 * Int(d2 / 11))

                        If ((d2 = 0) Or (d2 = 1)) Then
                            rg = 0
                        Else
                            rg = (11 - d2)
                        End If

                        If (rg = Num(13)) Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Replaces each character of the first list with the character at the same position in the
    ''' second list, then uppercases the result. The apostrophe and the hyphen become spaces.
    ''' </summary>
    Public Function RemoveAcentos(ByVal texto As String) As String
        Try
            Dim nomAcento = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ'-"
            Dim semAcento = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy  "
            For x As Integer = 0 To nomAcento.Length - 1
                ' Replace covers every occurrence of the character, so one pass per listed
                ' character is enough.
                texto = Replace(texto, nomAcento(x), semAcento(x))
            Next
            Return UCase(texto)
        Catch ex As Exception
            ' On an error, the text is returned with only the replacements already done and
            ' without uppercasing.
            Return texto
        End Try
    End Function

End Module
