' Sends one sale to the SAT fiscal device and records the result. The public function first checks
' the coupon table so an order is not issued twice. It then builds the sale XML from section
' builders in a fixed order, passes it to the native EnviarDadosVenda call and parses the
' pipe-separated reply by field position. On success it saves the decoded coupon XML in a dated
' local folder tree, inserts a coupon row, updates the register detail rows and copies the file to
' a web server; other reply codes become readable messages. One counter is shared by both retry
' paths, so each call resends at most once.
Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography.X509Certificates
Imports NFe
Imports MySql.Data.MySqlClient
Partial Module mdl_sat

    ''' <summary>
    ''' Prepares a value for use between single quotes in the SQL strings built below. Nothing
    ''' becomes an empty string first, so EscapeString always receives a real string.
    ''' </summary>
    Private Function SatEscapaSql(valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Returns "EMITIDO COM SUCESSO" when the coupon is issued or already recorded, otherwise a
    ''' message for the user, which can be an exception's text. NumeroCaixaSat selects the register
    ''' for the queries, the INI section and the folder names. SetorVenda decides whether the
    ''' delivery section is added. ModuloVenda decides whether an existing coupon blocks a new
    ''' emission.
    ''' </summary>
    Function SatEnviarDadosVenda(Sessao As Integer, SenhaAtivacao As String, NumeroPedido As String, NumeroCaixaSat As String, SetorVenda As String, ValorServico As String, ModuloVenda As String, Optional ValorDescontoSubTotal As String = "") As String
        Dim ponteiro As IntPtr
        Dim retorno As String
        ' Value 1 means no retry has happened yet. The port-error path and the layout-version path
        ' both move it to 2, after which neither path retries again.
        Dim contador As Integer = 1
        Try
' Target of the layout-version retry. The duplicate check and the XML assembly run again, and the
' Dim initializers below reset these locals on each pass.
VoltaEnvio:
            Dim _Retorno As String = ""
            Dim _ChaveAcesso As String = ""
            Dim _Aux As String = ""
            Dim _dtb As New DataTable
            ' Only the row count is used, so the ordering has no effect on the result.
            _dtb = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from obvivik_cupom where numero_pedido='" & SatEscapaSql(NumeroPedido) & "' and idloja='" & SatEscapaSql(MdlLicenca.Idloja) & "' and excluido=0 order by id desc", 1)
            If _dtb.Rows.Count > 0 Then
                ' Outside the delivery module, an existing coupon returns success without
                ' contacting the device. The delivery module emits again even when a row already
                ' exists.
                If ModuloVenda <> "DELIVERY" Then
                    retorno = "EMITIDO COM SUCESSO"
                    GoTo SaidaRetorno
                End If
            End If
            ' The pieces are joined directly into one document, so their order is the order of the
            ' XML: header, ide, emit, dest, optional delivery location, products, totals,
            ' payments, extra information, closing.
            _Aux = _Aux + XmlCabecalho()
            _Aux = _Aux + XmlideIdentificacao(NumeroCaixaSat)
            _Aux = _Aux + XmlemitEmitente(ModuloVenda, NumeroPedido, ValorServico)
            _Aux = _Aux + XmldestDestinatario(NumeroPedido, SetorVenda, False)
            ' This test uses SetorVenda, not the ModuloVenda value checked above.
            If SetorVenda = "DELIVERY" Then
                _Aux = _Aux + XmLocalEntregaDelivery(NumeroPedido)
            End If
            _Aux = _Aux & XmlprodProduto(NumeroPedido, SetorVenda, ValorServico)
            _Aux = _Aux + XmltotalTotalVenda(NumeroPedido, SetorVenda, ValorDescontoSubTotal, "")
            _Aux = _Aux + XmlpgtoFormaPagamento(NumeroPedido, SetorVenda)
            _Aux = _Aux + XmlInformacoesComplementares(NumeroPedido, SetorVenda, ValorServico)
            _Aux = _Aux + XmlFinaliza()

' Target of the port retry. The XML already built in _Aux is resent unchanged, without rebuilding
' it.
VoltaSat:
            ponteiro = EnviarDadosVenda(Sessao, SenhaAtivacao, _Aux)


            ' The native call returns a pointer to an ANSI string. A zero pointer gives Nothing,
            ' and VB's comparison with "" treats Nothing as empty, so that case ends in the
            ' no-reply branch.
            _Retorno = Marshal.PtrToStringAnsi(ponteiro)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO EnviarDadosVenda: " & Sessao)
                SatGravaLog("RETORNO: " & _Retorno)
            End If

            ' On the first communication error, dllsat.cnf is deleted from the startup folder and
            ' the same XML is resent. A second such error returns the processing message instead
            ' of looping.
            If InStr(_Retorno, "Porta serial não está pronta, tente novamente") > 0 Or _
                InStr(_Retorno, "Erro ao tentar abrir a porta de comunicacao") > 0 Or _
                InStr(_Retorno, "Erro ao tentar abrir a porta") > 0 Then
                If contador = 1 Then
                    contador = 2
                    If File.Exists(Application.StartupPath & "\dllsat.cnf") Then
                        File.Delete(Application.StartupPath & "\dllsat.cnf")
                    End If
                    GoTo VoltaSat
                Else
                    _Retorno = "SAT EM PROCESSAMENTO TENTE NOVAMENTE"
                    retorno = _Retorno
                    GoTo SaidaRetorno
                End If
            End If

            If _Retorno <> "" Then
                Dim _vetor() As String
                ' Split always yields at least one element. Fields are read by position, with
                ' index 1 holding the return code.
                _vetor = Split(_Retorno, "|")
                If _vetor.Length > 0 Then
                    ' A reply with fewer than four fields throws here, and the outer Catch returns
                    ' that message. CInt drops leading zeros in the file name only: register "01"
                    ' writes section NumeroCaixa01 in ObviVikResp1.ini.
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", """" & _vetor(3) & """", Application.StartupPath & "\Sat\ObviVikResp" & CInt(NumeroCaixaSat) & ".ini")
                    Select Case _vetor(1)
                        Case "06000"
                            Dim _NumeroSessao, _msgRetorno, _msgSefaz, _cupomfiscal, _timestamp, _validacao, _XML As String
                            Dim _CpfCnpj, _AssinaturaQRCode As String
                            Dim _EnconderXmlCupom As String

                            Dim _InformacaoQRCode As String
                            Dim _arquivoXml As String
                            ' Success layout by index: 0 session, 1 code, 2 and 3 messages, 4 QR
                            ' code data, 5 SEFAZ message, 6 base64 coupon XML, 7 timestamp, 8
                            ' access key, 9 validation, 10 CPF/CNPJ, 11 QR code signature. A reply
                            ' with fewer than twelve fields throws and goes to the Catch.
                            _NumeroSessao = _vetor(0)
                            _msgRetorno = _vetor(1)
                            _cupomfiscal = _vetor(2)

                            _XML = _vetor(3)
                            _InformacaoQRCode = _vetor(4)
                            _msgSefaz = _vetor(5)
                            _EnconderXmlCupom = _vetor(6)


                            _timestamp = _vetor(7)
                            _chaveacesso = _vetor(8)
                            _validacao = _vetor(9)
                            _CpfCnpj = _vetor(10)
                            _AssinaturaQRCode = _vetor(11)


                            ' Only this decoded text is written to disk. The raw field 3 is stored
                            ' in the database further down.
                            _EnconderXmlCupom = DecodificarBase64(_EnconderXmlCupom)
                            ' Replace removes every "CFe" in the key, so a key "CFe123" gives the
                            ' file name "AD123.xml".
                            _arquivoXml = "AD" & Replace(_chaveacesso, "CFe", "") & ".xml"
                            Dim _datahoraCompleta As String
                            ' The timestamp is read as positions 1-4 year, 5-6 month, 7-8 day,
                            ' 9-14 time, so YYYYMMDDhhmmss becomes "YYYY-MM-DD hh:mm:ss".
                            ' _datahora keeps only the date part.
                            _datahoraCompleta = Mid(_timestamp, 1, 4) & "-" & Mid(_timestamp, 5, 2) & "-" & Mid(_timestamp, 7, 2) & " " & Mid(_timestamp, 9, 2) & ":" & Mid(_timestamp, 11, 2) & ":" & Mid(_timestamp, 13, 2)
                            Dim _datahora As String
                            _datahora = Mid(_timestamp, 1, 4) & "-" & Mid(_timestamp, 5, 2) & "-" & Mid(_timestamp, 7, 2)
                            ' Builds Sat\Emissao\<store>\NumeroCaixa<register>\YYYY\MM\DDMMYYYY
                            ' one level at a time. The last level puts the day first, and the
                            ' server path and upload URI below repeat that same order.
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao") Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao")
                            End If
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja) Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja)

                            End If
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat) Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat)
                            End If
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4)) Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4))
                            End If
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2)) Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2))
                            End If
                            If Not System.IO.Directory.Exists(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2) & "\" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4)) Then
                                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2) & "\" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4))
                            End If
                            ' The True argument opens the file in append mode. If the same key
                            ' comes back again, a second copy is added to the existing file
                            ' instead of replacing it. WriteLine also adds a trailing line break.
                            Dim writer As New StreamWriter(Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2) & "\" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4) & "\" & _arquivoXml, True)
                            writer.WriteLine(_EnconderXmlCupom)
                            writer.Close()
                            writer.Dispose()
                            ' Rebuilds the same full path, which is used to read the coupon number
                            ' and to upload the file.
                            Dim _arquivoCaminho = Application.StartupPath & "\Sat\Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2) & "\" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4) & "\" & _arquivoXml
                            ' The serial number is fetched only when it is empty, and this happens
                            ' before the insert and the update read it.
                            If ConfiguracaoGeral.Sat.NumeroSerie = "" Then
                                GravaNumeroSerieEquipamento()
                            End If
                            Dim _NumeroCupom As String = ""
                            ' If the saved XML cannot be parsed, the coupon number stays empty and
                            ' the row is still inserted.
                            Try
                                _NumeroCupom = LerCampoXml(_arquivoCaminho, "ide", "nCFe")
                            Catch ex As Exception
                                _NumeroCupom = ""
                            End Try

                            ' datahora receives the full timestamp, while database_sat and
                            ' database_sistema both receive the date only. Reply fields 2, 3 and 4
                            ' go to msg_retorno, descricao_retorno and cod_referencia_msg.
                            ' caminho_arquivo stores a forward-slash path under
                            ' /Gwfuncoes/sat/Emissao that mirrors the local tree.
                            RealizaConecaoMysqlDinamicaDataTable("insert into obvivik_cupom (numero_pedido,numero_caixa,codigo_operador,nome_operador,idloja,datahora,database_sat,database_sistema,numero_sessao,msg_retorno,descricao_retorno,cod_referencia_msg,msg_sefaz,chave_xml,nome_arquivo,caminho_arquivo,sat_numero_serie,sat_numero_cfe) values ('" & SatEscapaSql(NumeroPedido) & "','" & SatEscapaSql(NumeroCaixaSat) & "','" & SatEscapaSql(CodigoUsuarioAbertura) & "','" & SatEscapaSql(NomeUsuarioAbertura) & "','" & SatEscapaSql(MdlLicenca.Idloja) & "','" & SatEscapaSql(_datahoraCompleta) & "','" & SatEscapaSql(_datahora) & "','" & SatEscapaSql(_datahora) & "','" & SatEscapaSql(_NumeroSessao) & "','" & SatEscapaSql(_cupomfiscal) & "','" & SatEscapaSql(_XML) & "','" & SatEscapaSql(_InformacaoQRCode) & "','" & SatEscapaSql(_msgSefaz) & "','" & SatEscapaSql(_chaveacesso) & "','" & SatEscapaSql(_arquivoXml) & "','" & SatEscapaSql("/Gwfuncoes/sat/Emissao/" & MdlLicenca.Idloja & "/NumeroCaixa" & NumeroCaixaSat & "/" & Mid(_timestamp, 1, 4) & "/" & Mid(_timestamp, 5, 2) & "/" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4) & "/" & _arquivoXml) & "','" & SatEscapaSql(ConfiguracaoGeral.Sat.NumeroSerie) & "','" & SatEscapaSql(_NumeroCupom) & "')", 1)
                            ' Marks the matching non-deleted register detail rows with the device
                            ' serial and the access key with "CFe" removed.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set sat_numero_serie='" & SatEscapaSql(ConfiguracaoGeral.Sat.NumeroSerie) & "',sat_numero_cupom='" & SatEscapaSql(Replace(_chaveacesso, "CFe", "")) & "' where excluido=0 and idloja='" & SatEscapaSql(MdlLicenca.Idloja) & "' and numero_caixa='" & SatEscapaSql(NumeroCaixaSat) & "' and numero_pedido='" & SatEscapaSql(NumeroPedido) & "'", 1)
                            Try
                                ' Server folders are created one level at a time, each request
                                ' returning before the next is sent. Failures are only logged.
                                Dim MyWebBrowser As New System.Net.WebClient
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao")
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao\" & MdlLicenca.Idloja)
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat)
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4))
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2))
                                ' The deepest folder uses the same DDMMYYYY name as the local
                                ' tree, so the upload below finds its target.
                                MyWebBrowser.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Emissao\" & MdlLicenca.Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(_timestamp, 1, 4) & "\" & Mid(_timestamp, 5, 2) & "\" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4))
                                MyWebBrowser.Dispose()
                            Catch ex As Exception
                                SatGravaLog("ERROR NA GRAVACAO NA CRIACAO DA PASTA NO SERVIDOR: " & ex.Message)
                            End Try
                            Try
                                ' The folder creation above passes backslashes, but this path uses
                                ' forward slashes and ends with "/" so the server receives only
                                ' the folder, not the file name.
                                Dim _Uri = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/salvaraquivo.php?caminho=Emissao/" & MdlLicenca.Idloja & "/NumeroCaixa" & NumeroCaixaSat & "/" & Mid(_timestamp, 1, 4) & "/" & Mid(_timestamp, 5, 2) & "/" & Mid(_timestamp, 7, 2) & Mid(_timestamp, 5, 2) & Mid(_timestamp, 1, 4) & "/"
                                Dim filename As String = _arquivoCaminho

                                Using WC As New System.Net.WebClient
                                ' UploadFile posts the saved file. The response bytes are decoded
                                ' as ASCII only to be written to the log.
                                Dim RByte As Byte() = WC.UploadFile(_Uri, filename)
                                Dim MyString As String = System.Text.Encoding.ASCII.GetString(RByte)
                                SatGravaLog("ARQUIVO XML SALVO NO SERVIDOR: " & MyString)
                                End Using
                            Catch ex As Exception
                                SatGravaLog("ERROR NA GRAVACAO DO AQUIVO NO SERVIDOR: " & ex.Message)
                                ' A failed upload still reports success, because the coupon has
                                ' already been issued and recorded in the database.
                                retorno = "EMITIDO COM SUCESSO"
                                GoTo SaidaRetorno
                            End Try
                            retorno = "EMITIDO COM SUCESSO"
                            GoTo SaidaRetorno
                        ' Codes 06001 to 06009 only set a message and then reach the common exit
                        ' after the Select.
                        Case "06001"
                            retorno = "Código de ativação inválido."
                        Case "06002"
                            retorno = "SAT ainda não ativado."
                        Case "06003"
                            retorno = "SAT não vinculado ao AC"
                        Case "06004"
                            retorno = "Vinculação do AC não confere"
                        Case "06005"
                            retorno = "Tamanho do CF-e-SAT superior a 1.500KB"
                        Case "06006"
                            retorno = "SAT bloqueado pelo contribuinte"
                        Case "06007"
                            retorno = "SAT bloqueado pela SEFAZ"
                        Case "06008"
                            retorno = "SAT bloqueado por falta de comunicação"
                        Case "06009"
                            retorno = "SAT bloqueado, código de ativação incorreto"
                        Case "06010"
                            Dim TabelaAlerta As String = ""
                            ' For code 06010, field 2 is passed to SatTabelaAlertaSat to obtain
                            ' the alert text.
                            TabelaAlerta = SatTabelaAlertaSat(_vetor(2))
                            ' A layout-version rejection bumps the version once and restarts from
                            ' VoltaEnvio. For example, "0007" gives CInt 7, then 8, then the first
                            ' three characters "000" joined with "8", which is "0008". A
                            ' non-numeric version still raises the counter, but no retry happens
                            ' and the alert text is returned.
                            If InStr(TabelaAlerta, "Rejeição: Versão do leiaute do arquivo de entrada do SAT não é válida") > 0 Then
                                If contador < 2 Then
                                    contador = contador + 1
                                    Dim _Versao As Integer = 0
                                    If IsNumeric(ConfiguracaoGeral.Sat.VersaoLayout) Then
                                        _Versao = CInt(ConfiguracaoGeral.Sat.VersaoLayout)
                                        _Versao = _Versao + 1
                                        ConfiguracaoGeral.Sat.VersaoLayout = Mid(ConfiguracaoGeral.Sat.VersaoLayout, 1, 3) & _Versao
                                        GoTo VoltaEnvio
                                    End If
                                End If
                            End If
                            ' An empty alert text falls back to the generic validation message.
                            If TabelaAlerta <> "" Then
                                retorno = TabelaAlerta
                                GoTo SaidaRetorno
                            Else
                                retorno = "Erro de validação do conteúdo."
                                GoTo SaidaRetorno
                            End If
                        Case "06098"
                            retorno = "SAT em processamento Tente novamente"
                        Case "06099"
                            retorno = "Erro desconhecido na emissão."
                        Case Else
                            ' Unknown codes show field 2 of the reply.
                            retorno = "ERRO DESCONHECIDO: " & _vetor(2)
                    End Select
                    GoTo SaidaRetorno
                Else
                    retorno = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                    GoTo SaidaRetorno
                End If
            Else
                retorno = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                GoTo SaidaRetorno
            End If

' This label sits at the end of the Try, so every GoTo to it skips any remaining processing and
' goes straight to the Return.
SaidaRetorno:
        Catch ex As Exception
            ' Any exception, such as a short reply or a file or database failure, is logged and
            ' its message becomes the return value. Steps that finished before the exception are
            ' not undone here.
            SatGravaLog("RETORNO: " & ex.Message)
            retorno = ex.Message
        End Try
        Return retorno
    End Function

End Module
