' Cancels the most recent CF-e sale on a SAT device for a given order and records the result on
' disk, in the database and on a web server. SatCancelarUltimaVenda looks up the latest stored key
' for the order, builds a CFeCanc XML around it and passes both to CancelarUltimaVenda. The
' pipe-separated reply is split, and its second field picks the outcome. On code 07000 the
' returned Base64 XML is decoded and saved under a dated folder tree, its nCFe is read back, and
' rows are inserted and updated through RealizaConecaoMysqlDinamicaDataTable; then the same folder
' tree is created on the server and the file is uploaded. Every path ends in a message string
' returned to the caller, and exceptions are turned into their message text.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net

Partial Module mdl_sat

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal: Nothing becomes an empty string,
    ''' each backslash is doubled and each single quote is doubled, so a'b\c becomes a''b\\c.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns a text message instead of a status code, so callers must compare strings. The
    ''' success text here is the same one returned for an order already marked excluido, so both
    ''' cases look alike to the caller.
    ''' </summary>
    Public Function SatCancelarUltimaVenda(ByVal Sessao As Integer, _
                                       ByVal SenhaAtivacao As String, _
                                       ByVal NumeroPedido As String, _
                                       ByVal NumeroCaixaSat As String, _
                                       ByVal SetorVenda As String) As String

        Try
            Dim pstr As IntPtr
            Dim RetornoAcbr As String = ""
            ' This empty table is replaced by the query result below and only shows that the
            ' variable is never Nothing before that point.
            Dim Dt_sat_cupom As New DataTable

            Dim chaveXML As String
            Dim TestaXml As String

            Dim result() As String
            Dim cod_referencia_msg As String
            Dim msg_Sefaz As String
            Dim Det_ncm_produto As String
            Dim Det_percentual_simples_nacional As String
            Dim assinatura_qrcode As String
            Dim codigo_retorno As String

            '******************************************************
            'tratamento monta base assinada do XML 
            '******************************************************
            Dim sw As StreamWriter

            Dim msg_retorno As String
            Dim descricao_retorno As String
            Dim database_sat As String
            Dim database_sistema As String
            Dim numero_sessao As String
            Dim arquivo_cfe64 As String
            Dim nome_arquivo As String
            Dim caminho_arquivo As String
            Dim ResultadoLeMl As String
            Dim Bstr_EnviaXML As String
            Dim Msg_SefazCancela As String

            '******************************************************
            'verificação da existencia do xml e leitura noda xml a ser cancelada
            '******************************************************

            If Not IsNumeric(NumeroPedido) Then
                ' Returns before any database or device call, so nothing is written for an order
                ' number that is not numeric.
                Return "ERRO NUMERO DO PEDIDO INVÁLIDO!"
            End If
            chaveXML = ""
            Dim Chave_cupom_emitido As String = ""
            TestaXml = "<?xml version=""1.0"" encoding=""UTF-8""?>" & vbCrLf
            ' Ordering by id descending makes row 0 the most recent coupon stored for the order,
            ' and only that row is examined.
            Dt_sat_cupom = RealizaConecaoMysqlDinamicaDataTable("select chave_xml,excluido" & _
                                            " from obvivik_cupom" & _
                                            " where numero_pedido='" & NumeroPedido & "' order by id desc", 1)

            If Dt_sat_cupom.Rows.Count > 0 Then
                ' A coupon already flagged excluido = "1" is reported as cancelled without
                ' contacting the device again, which makes repeated calls for the same order
                ' harmless.
                If Dt_sat_cupom.Rows(0).Item("excluido") = "1" Then
                    Return "Cupom cancelado com sucesso + conteúdo CF-e SAT cancelado."
                End If
                ' This key is used twice: as the chCanc attribute in the XML and as a separate
                ' argument to CancelarUltimaVenda.
                chaveXML = Dt_sat_cupom.Rows(0).Item("chave_xml")

            Else
                ' No stored coupon means there is no key to cancel, so the device is never called.
                Return "ERRO NAO FOI POSSIVEL SELECIONAR O CUPOM!"
            End If


            TestaXml += ("<CFeCanc>" & vbCrLf)
            TestaXml += ("<infCFe chCanc=""" & chaveXML & """>" & vbCrLf)
            ' In homologation the ide block uses fixed literal values, and the numeroCaixa passed
            ' in is ignored. Otherwise the values come from CnpjDesenvolvedor, ChaveLiberacaoSat
            ' and the NumeroCaixaSat argument.
            If SatemHomologacao Then
                TestaXml += ("<ide>" & vbCrLf)
                TestaXml += ("<CNPJ>16716114000172</CNPJ>" & vbCrLf)
                TestaXml += ("<signAC>SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT</signAC>" & vbCrLf)
                TestaXml += ("<numeroCaixa>005</numeroCaixa>" & vbCrLf)
                TestaXml += ("</ide>" & vbCrLf)
                TestaXml += ("<emit></emit>" & vbCrLf)
                ' Both branches append the same destinatário fragment, built from the order and
                ' sales sector.
                TestaXml += XmldestDestinatario(NumeroPedido, SetorVenda, True)
            Else
                TestaXml += ("<ide>" & vbCrLf)
                TestaXml += ("<CNPJ>" & CnpjDesenvolvedor & "</CNPJ>" & vbCrLf)
                TestaXml += ("<signAC>" & ChaveLiberacaoSat & "</signAC>" & vbCrLf)
                TestaXml += ("<numeroCaixa>" & NumeroCaixaSat & "</numeroCaixa>" & vbCrLf)
                TestaXml += ("</ide>" & vbCrLf)
                TestaXml += ("<emit></emit>" & vbCrLf)
                TestaXml += XmldestDestinatario(NumeroPedido, SetorVenda, True)
            End If


            ' The emit and total elements are written empty; only ide and the destinatário
            ' fragment carry content.
            TestaXml += ("<total></total>" & vbCrLf)
            TestaXml += ("</infCFe>" & vbCrLf)
            TestaXml += ("</CFeCanc>")


            ' The reply comes back as an unmanaged ANSI string pointer, which is read once and
            ' converted right away.
            pstr = CancelarUltimaVenda(Sessao, SenhaAtivacao, chaveXML, TestaXml)

            ' If the pointer is IntPtr.Zero this yields Nothing, and VB treats Nothing as equal to
            ' "", so the check below falls through to the no-reply message.
            RetornoAcbr = Marshal.PtrToStringAnsi(pstr)

            ' The log records only the session number for the request, not the XML sent, followed
            ' by the raw reply.
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO CancelarUltimaVenda: " & Sessao)
                SatGravaLog("RETORNO: " & RetornoAcbr)

            End If

            ' Any reply with fewer than six fields makes result(5) throw IndexOutOfRangeException
            ' here, and the outer Catch then returns that exception's message.
            If RetornoAcbr <> "" Then

                result = Split(RetornoAcbr, "|")
                If result.Length > 0 Then

                    ' Field 5 is written to the per-register INI file (section NumeroCaixa<n>, key
                    ' msgsefaz) for every return code, before the code is inspected, so the file
                    ' holds the latest reply text even when the cancel fails.
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", result(5), Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")

                    ' Field 1 is the return code. Only 07000 performs any persistence; every other
                    ' code just maps to a message.
                    Select Case result(1)
                        Case "07000"
                            'cancelada
                            numero_sessao = result(0)
                            codigo_retorno = result(1)
                            msg_retorno = result(2)
                            descricao_retorno = result(3)
                            cod_referencia_msg = result(4)
                            Msg_SefazCancela = result(5)
                            arquivo_cfe64 = result(6)
                            msg_Sefaz = result(7)
                            chave_cupom_emitido = result(8)
                            Det_ncm_produto = result(9)
                            Det_percentual_simples_nacional = result(10)
                            assinatura_qrcode = result(11)
                            'salva xml
                            Bstr_EnviaXML = DecodificarBase64(arquivo_cfe64)

                            ' Every occurrence of "CFe" is removed from the key and the file name
                            ' gets an ADC prefix, so CFe123 becomes ADC123.xml.
                            nome_arquivo = "ADC" & Replace(chave_cupom_emitido, "CFe", "") & ".xml"

                            ' Field 7 is taken as a YYYYMMDDhhmmss stamp: database_sat becomes
                            ' "YYYY-MM-DD hh:mm:ss" and database_sistema keeps only "YYYY-MM-DD".
                            ' A shorter value yields truncated pieces, because Mid returns what is
                            ' available.
                            database_sat = Mid(msg_Sefaz, 1, 4) & "-" & Mid(msg_Sefaz, 5, 2) & "-" & Mid(msg_Sefaz, 7, 2) & " " & Mid(msg_Sefaz, 9, 2) & ":" & Mid(msg_Sefaz, 11, 2) & ":" & Mid(msg_Sefaz, 13, 2)
                            database_sistema = Mid(msg_Sefaz, 1, 4) & "-" & Mid(msg_Sefaz, 5, 2) & "-" & Mid(msg_Sefaz, 7, 2)

                            ' Builds the local tree
                            ' Sat\Cancelamento\<Idloja>\NumeroCaixa<n>\YYYY\MM\DDMMYYYY one level
                            ' at a time; the last folder name is day, month, year taken from the
                            ' same stamp.
                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento") Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento")
                            End If

                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento\" & Idloja) Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento\" & Idloja)
                            End If

                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat) Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat)
                            End If

                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4)) Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4))
                            End If

                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2)) Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2))
                            End If

                            If Not Directory.Exists(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2) & "\" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4)) Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2) & "\" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4))
                            End If

                            ' The writer opens in append mode, so if a file with this name already
                            ' exists the new XML is added after its old content instead of
                            ' replacing it. WriteLine also adds a trailing line break.
                            sw = New StreamWriter(Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2) & "\" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4) & "\" & nome_arquivo, True)
                            sw.WriteLine(Bstr_EnviaXML)
                            sw.Close()
                            sw.Dispose()


                            ' This must stay identical to the path written above, because
                            ' LerCampoXml and the upload both read the file from here.
                            caminho_arquivo = Application.StartupPath & "\Sat\Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2) & "\" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4) & "\" & nome_arquivo

                            ' Called when the configured serial is empty, before that serial is
                            ' used in the insert and in the WHERE clauses of both updates below.
                            If ConfiguracaoGeral.Sat.NumeroSerie = "" Then
                                GravaNumeroSerieEquipamento()
                            End If

                            Dim numero_serie_equipamento As String = ""

                            ' Reads nCFe from the ide element of the saved XML. Any failure leaves
                            ' an empty string, so the database steps still run with a blank
                            ' sat_numero_cfe.
                            Try
                                numero_serie_equipamento = LerCampoXml(caminho_arquivo, "ide", "nCFe")
                            Catch ex As Exception
                                numero_serie_equipamento = ""
                            End Try


                            ' Values map to columns by position: datahora gets the full timestamp,
                            ' database_sat and database_sistema both get the date-only string,
                            ' msg_sefaz gets field 5 and chave_xml gets field 8. caminho_arquivo
                            ' stores the server-style forward-slash path, not the local one.
                            RealizaConecaoMysqlDinamicaDataTable("insert into obvivik_cancelamento (numero_pedido," & _
                                                               "numero_caixa," & _
                                                               "codigo_operador," & _
                                                               "nome_operador," & _
                                                               "idloja," & _
                                                               "datahora," & _
                                                               "database_sat," & _
                                                               "database_sistema," & _
                                                               "numero_sessao," & _
                                                               "msg_retorno," & _
                                                               "descricao_retorno," & _
                                                               "cod_referencia_msg," & _
                                                               "msg_sefaz," & _
                                                               "chave_xml," & _
                                                               "nome_arquivo," & _
                                                               "caminho_arquivo," & _
                                                               "sat_numero_serie," & _
                                                               "sat_numero_cfe" & _
                                                               ") values (" & _
                                                               "'" & TextoSql(NumeroPedido) & "'," & _
                                                               "'" & TextoSql(NumeroCaixaSat) & "'," & _
                                                               "'" & TextoSql(CodigoUsuarioAbertura) & "'," & _
                                                               "'" & TextoSql(NomeUsuarioAbertura) & "'," & _
                                                               "'" & TextoSql(Idloja) & "'," & _
                                                               "'" & TextoSql(database_sat) & "'," & _
                                                               "'" & TextoSql(database_sistema) & "'," & _
                                                               "'" & TextoSql(database_sistema) & "'," & _
                                                               "'" & TextoSql(numero_sessao) & "'," & _
                                                               "'" & TextoSql(msg_retorno) & "'," & _
                                                               "'" & TextoSql(descricao_retorno) & "'," & _
                                                               "'" & TextoSql(cod_referencia_msg) & "'," & _
                                                               "'" & TextoSql(Msg_SefazCancela) & "'," & _
                                                               "'" & TextoSql(chave_cupom_emitido) & "'," & _
                                                               "'" & TextoSql(nome_arquivo) & "'," & _
                                                               "'" & TextoSql("/Gwfuncoes/sat/Cancelamento/" & Idloja & "/NumeroCaixa" & NumeroCaixaSat & "/" & Mid(msg_Sefaz, 1, 4) & "/" & Mid(msg_Sefaz, 5, 2) & "/" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4) & "/" & nome_arquivo) & "'," & _
                                                               "'" & TextoSql(ConfiguracaoGeral.Sat.NumeroSerie) & "'," & _
                                                               "'" & TextoSql(numero_serie_equipamento) & "')", 1)

                            ' Marks only non-excluded coupon rows that match the order, store and
                            ' configured SAT serial. Rows saved under a different serial are left
                            ' unchanged.
                            RealizaConecaoMysqlDinamicaDataTable("update obvivik_cupom set sat_numero_cfe_cancelado='" & TextoSql(numero_serie_equipamento) & "' where excluido=0 and " & _
                                                                "numero_pedido='" & TextoSql(NumeroPedido) & "' and " & _
                                                                "idloja='" & TextoSql(Idloja) & "' and " & _
                                                                "sat_numero_serie='" & TextoSql(ConfiguracaoGeral.Sat.NumeroSerie) & "'", 1)

                            ' Applies the same matching rule to the cash-receipt rows, so both
                            ' tables carry the same cancelled nCFe.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_recebimento_caixa set sat_numero_cupom_cancelado='" & TextoSql(numero_serie_equipamento) & "' where excluido=0 and " & _
                                                                "numero_pedido='" & TextoSql(NumeroPedido) & "' and " & _
                                                                "idloja='" & TextoSql(Idloja) & "' and " & _
                                                                "sat_numero_serie='" & TextoSql(ConfiguracaoGeral.Sat.NumeroSerie) & "'", 1)


                            'Verifica se as pastas existem e caso não existam ele cria as pastas no servidor
                            Try
                                ' cria caso nao tenha Gwfuncoes\
                                Dim webBrowser1 As System.Net.WebClient
                                ' One request per level, parent before child, with
                                ' backslash-separated paths in the query string. If any request
                                ' throws, the remaining levels are skipped and the error is only
                                ' logged, and the upload below still runs.
                                webBrowser1 = New System.Net.WebClient

                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento") 'nome da action do php 
                                End With

                                ' cria caso nao tenha Gwfuncoes\Idloja\
                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento\" & Idloja) 'nome da action do php 
                                End With

                                ' cria caso nao tenha Gwfuncoes\Idloja\NumeroCaixa
                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat) 'nome da action do php 
                                End With

                                ' cria caso nao tenha Gwfuncoes\Idloja\NumeroCaixa\ANO
                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4)) 'nome da action do php 
                                End With


                                ' cria caso nao tenha Gwfuncoes\Idloja\NumeroCaixa\ANO\MES
                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2)) 'nome da action do php 
                                End With


                                ' cria caso nao tenha Gwfuncoes\Idloja\NumeroCaixa\ANO\MES\DIA
                                With webBrowser1
                                    .DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=Cancelamento\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(msg_Sefaz, 1, 4) & "\" & Mid(msg_Sefaz, 5, 2) & "\" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4)) 'nome da action do php 
                                End With
                                webBrowser1.Dispose()

                            Catch ex As Exception
                                SatGravaLog("ERROR NA GRAVACAO NA CRIACAO DA PASTA NO SERVIDOR: " & ex.Message)
                            End Try

                            ' salva o xml no servidor
                            Try

                                Dim Arquivo As String
                                Dim ServidorUrl As String
                                Dim Resultado() As Byte

                                ' The upload target repeats the same folder layout with forward
                                ' slashes and a trailing slash, so the server file keeps its local
                                ' name.
                                ServidorUrl = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/salvaraquivo.php?caminho=Cancelamento/" & Idloja & "/NumeroCaixa" & NumeroCaixaSat & "/" & Mid(msg_Sefaz, 1, 4) & "/" & Mid(msg_Sefaz, 5, 2) & "/" & Mid(msg_Sefaz, 7, 2) & Mid(msg_Sefaz, 5, 2) & Mid(msg_Sefaz, 1, 4) & "/"

                                Arquivo = caminho_arquivo

                                Using Http As New WebClient

                                ' UploadFile posts the local file. The reply bytes are decoded as
                                ' ASCII only for logging, and a failure here is logged without
                                ' changing the success message returned.
                                Resultado = Http.UploadFile(ServidorUrl, Arquivo)

                                ResultadoLeMl = System.Text.Encoding.ASCII.GetString(Resultado)
                                SatGravaLog("ARQUIVO XML SALVO NO SERVIDOR: " & ResultadoLeMl)
                                End Using
                            Catch ex As Exception
                                SatGravaLog("ERROR NA GRAVACAO DO AQUIVO NO SERVIDOR: " & ex.Message)
                            End Try

                            ' Reached after the database writes, whatever happened with the server
                            ' folder creation or upload.
                            Return "Cupom cancelado com sucesso + conteúdo CF-e SAT cancelado."

                        Case "07001"
                            'Codigo de ativacao invalido
                            Return "Código de ativação inválido."
                        Case "07002"
                            'Verifique parametros de entrada
                            Return "Cupom inválido"
                        Case "07004"
                            '(sat64) é o código de ativação que foi enviado para o equipamento para vincular ao equipamento, não
                            'esta fazendo sentido o numero 64
                            Return "Vinculação do AC não confere"

                        Case "07006"
                            Return "SAT bloqueado pelo contribuinte"

                        Case "07007"
                            ' Field 2 of the reply, the message field, is passed on and its result
                            ' is returned as the message.
                            Return SatTabelaAlertaSat(result(2))

                        Case "07008"
                            Return "SAT bloqueado por falta de comunicação"

                        Case "07009"
                            '(valor) é a quantidade de tentativas de ativar que o equipamento ainda tem, antes de ser bloqueado no
                            'código de ativação de errado e para a situação fiscal também ficar bloqueado
                            Return "SAT bloqueado, código de ativação incorreto"

                        Case "07010"
                            'vai retornar em arquivo() o conteudo que mis impessiva para facilitar a correção no XML
                            '.xml_campos_verrificados i
                            '.xml_erro mensagem mais detalhada sobre a origem do erro
                            '.xml_erro_mensagem mensagen popup do erro
                            Return "Erro de validação do conteúdo"

                        Case "07011"
                            'vencimento do certificado digital vencido
                            Return "SAT bloqueado por vencimento do certificado digital."

                        Case "07098"
                            Return "SAT em processamento Tente novamente."

                        Case "07099"
                            Return "Erro desconhecido no cancelamento"

                        ' Unlisted codes are returned with the raw code appended so the caller can
                        ' see which one arrived.
                        Case Else
                            Return "ERRO DESCONHECIDO: " & result(1)

                    End Select

                Else
                    Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                End If

            End If

            ' Reached when the device reply is empty or Nothing.
            Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"

        Catch ex As Exception
            ' Any exception, including short replies that index past the end of result, is logged
            ' and its message returned as the result instead of being rethrown.
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try

    End Function


End Module
