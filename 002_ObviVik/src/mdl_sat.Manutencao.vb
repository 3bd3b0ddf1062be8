' Wraps six maintenance commands of a SAT fiscal device: an end-to-end test sale, certificate
' communication, log extraction, software update, activation code change and unblocking. Each
' function calls an external function that returns a pointer to an ANSI string, converts that
' pointer to text and, when GravaLogSat is set, logs the request and the reply. It then splits the
' pipe-separated reply and maps the return code in field 1 to a Portuguese message for the caller.
' Every command except the software update also saves field 4 in a per-register .ini file,
' replacing the reply saved before it. Every function catches exceptions and returns their
' message, so callers can tell success from failure only by comparing the returned text.
Imports System.Runtime.InteropServices
Imports System.IO

Partial Module mdl_sat

#Region "VARIAVEIS E DECLARAÇÕES"

#End Region

#Region "Funções e Procedimentos"

    ''' <summary>
    ''' Builds a one-item test sale as XML, sends it with the session and activation code, and turns
    ''' the reply code (09xxx) into a message. Success also comes back as text ("Emitido com
    ''' sucesso"), not as a flag.
    ''' </summary>
    Public Function SatTesteFimAFim(ByVal Sessao As Integer, ByVal SenhaAtivacao As String, ByVal NumeroCaixaSat As String) As String
        Try

            ' ptResult holds the pointer returned by the external call and is read only once, at
            ' the conversion below.
            Dim ptResult As IntPtr
            Dim Erro As String = ""
            Dim Resultado As String = ""
            Dim DadosVenda As String = ""

            ' The XML is built by plain string concatenation with vbNewLine between elements, so
            ' values taken from module fields go into the XML exactly as they are stored.
            DadosVenda = DadosVenda + "<?xml version=""1.0"" encoding=""UTF-8""?>" + vbNewLine
            DadosVenda = DadosVenda + "<CFe>" + vbNewLine
            ' versaoDadosEnt is fixed here, so the whole layout below must match that layout
            ' version.
            DadosVenda = DadosVenda + "<infCFe versaoDadosEnt=""0.06"">" + vbNewLine

            ' SatemHomologacao picks between a fixed set of test identities and the real
            ' identities kept in module fields. Only the test branch writes a dest element. It
            ' also writes a fixed numeroCaixa instead of the NumeroCaixaSat parameter, although
            ' the .ini file below still uses the parameter.
            If SatemHomologacao Then
                DadosVenda = DadosVenda + "<ide>" + vbNewLine
                DadosVenda = DadosVenda + "<CNPJ>16716114000172</CNPJ>" + vbNewLine
                DadosVenda = DadosVenda + "<signAC>00000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000</signAC>" + vbNewLine
                DadosVenda = DadosVenda + "<numeroCaixa>123</numeroCaixa>" + vbNewLine
                DadosVenda = DadosVenda + "</ide>" + vbNewLine
                DadosVenda = DadosVenda + "<emit>" + vbNewLine
                DadosVenda = DadosVenda + "<CNPJ>61099008000141</CNPJ>" + vbNewLine
                DadosVenda = DadosVenda + "<IE>111111111111</IE>" + vbNewLine
                DadosVenda = DadosVenda + "<IM>123123</IM>" + vbNewLine
                DadosVenda = DadosVenda + "<indRatISSQN>N</indRatISSQN>" + vbNewLine
                DadosVenda = DadosVenda + "</emit>" + vbNewLine
                DadosVenda = DadosVenda + "<dest>" + vbNewLine
                DadosVenda = DadosVenda + "<CNPJ>10575716000170</CNPJ>" + vbNewLine
                DadosVenda = DadosVenda + "<xNome>Fazenda</xNome>" + vbNewLine
                DadosVenda = DadosVenda + "</dest>" + vbNewLine
            Else
                ' Production branch: the developer CNPJ, the release key and the company data from
                ' Mdllicenca go in without escaping or validation.
                DadosVenda = DadosVenda + "<ide>" + vbNewLine
                DadosVenda = DadosVenda + "<CNPJ>" + CnpjDesenvolvedor + "</CNPJ>" + vbNewLine
                DadosVenda = DadosVenda + "<signAC>" + ChaveLiberacaoSat + "</signAC>" + vbNewLine
                ' Here the caller's register number goes into the XML, so the same value names
                ' both the register in the sale and the .ini section used below.
                DadosVenda = DadosVenda + "<numeroCaixa>" + NumeroCaixaSat + "</numeroCaixa>" + vbNewLine
                DadosVenda = DadosVenda + "</ide>" + vbNewLine
                DadosVenda = DadosVenda + "<emit>" + vbNewLine
                DadosVenda = DadosVenda + "<CNPJ>" + Mdllicenca.CnpjEmpresa + "</CNPJ>" + vbNewLine
                DadosVenda = DadosVenda + "<IE>" + Mdllicenca.IeEmpresa + "</IE>" + vbNewLine
                DadosVenda = DadosVenda + "<IM>" + Mdllicenca.ImEmpresa + "</IM>" + vbNewLine
                DadosVenda = DadosVenda + "<indRatISSQN>N</indRatISSQN>" + vbNewLine
                DadosVenda = DadosVenda + "</emit>" + vbNewLine
            End If


            ' A single fixed item, the same in both modes, so the test sale never depends on the
            ' product catalogue.
            DadosVenda = DadosVenda + "<det nItem=""1"">" + vbNewLine
            DadosVenda = DadosVenda + "<prod>" + vbNewLine
            DadosVenda = DadosVenda + "<cProd>0001</cProd>" + vbNewLine
            DadosVenda = DadosVenda + "<cEAN>0012345678905</cEAN>" + vbNewLine
            DadosVenda = DadosVenda + "<xProd>Trib ICMS Integral Aliquota 10.00% - PIS e COFINS cod 04 - Orig 0</xProd>" + vbNewLine
            DadosVenda = DadosVenda + "<NCM>47061000</NCM>" + vbNewLine
            DadosVenda = DadosVenda + "<CFOP>5001</CFOP>" + vbNewLine
            DadosVenda = DadosVenda + "<uCom>kg</uCom>" + vbNewLine
            DadosVenda = DadosVenda + "<qCom>1.0000</qCom>" + vbNewLine
            ' Quantity 1.0000 times unit price 100.00 gives 100.00, which is also the payment
            ' value in vMP below. If either number changes, keep the other in step.
            DadosVenda = DadosVenda + "<vUnCom>100.00</vUnCom>" + vbNewLine
            DadosVenda = DadosVenda + "<indRegra>A</indRegra>" + vbNewLine
            DadosVenda = DadosVenda + "</prod>" + vbNewLine
            DadosVenda = DadosVenda + "<imposto>" + vbNewLine
            DadosVenda = DadosVenda + "<vItem12741>1.00</vItem12741>" + vbNewLine
            DadosVenda = DadosVenda + "<ICMS>" + vbNewLine
            DadosVenda = DadosVenda + "<ICMS00>" + vbNewLine
            DadosVenda = DadosVenda + "<Orig>0</Orig>" + vbNewLine
            DadosVenda = DadosVenda + "<CST>00</CST>" + vbNewLine
            DadosVenda = DadosVenda + "<pICMS>10.00</pICMS>" + vbNewLine
            DadosVenda = DadosVenda + "</ICMS00>" + vbNewLine
            DadosVenda = DadosVenda + "</ICMS>" + vbNewLine
            DadosVenda = DadosVenda + "<PIS>" + vbNewLine
            DadosVenda = DadosVenda + "<PISNT>" + vbNewLine
            DadosVenda = DadosVenda + "<CST>04</CST>" + vbNewLine
            DadosVenda = DadosVenda + "</PISNT>" + vbNewLine
            DadosVenda = DadosVenda + "</PIS>" + vbNewLine
            DadosVenda = DadosVenda + "<COFINS>" + vbNewLine
            DadosVenda = DadosVenda + "<COFINSNT>" + vbNewLine
            DadosVenda = DadosVenda + "<CST>04</CST>" + vbNewLine
            DadosVenda = DadosVenda + "</COFINSNT>" + vbNewLine
            DadosVenda = DadosVenda + "</COFINS>" + vbNewLine
            DadosVenda = DadosVenda + "</imposto>" + vbNewLine
            DadosVenda = DadosVenda + "</det>" + vbNewLine
            ' total is left empty, so the XML itself supplies no totals.
            DadosVenda = DadosVenda + "<total/>" + vbNewLine
            DadosVenda = DadosVenda + "<pgto>" + vbNewLine
            DadosVenda = DadosVenda + "<MP>" + vbNewLine
            DadosVenda = DadosVenda + "<cMP>01</cMP>" + vbNewLine
            ' This payment amount has to stay equal to the item value worked out above (1.0000 ×
            ' 100.00 = 100.00).
            DadosVenda = DadosVenda + "<vMP>100.00</vMP>" + vbNewLine
            DadosVenda = DadosVenda + "</MP>" + vbNewLine
            DadosVenda = DadosVenda + "</pgto>" + vbNewLine
            DadosVenda = DadosVenda + "</infCFe>" + vbNewLine
            DadosVenda = DadosVenda + "</CFe>" + vbNewLine


            ' The call returns a pointer rather than a string. If that pointer is IntPtr.Zero,
            ' PtrToStringAnsi gives Nothing. In VB, Nothing compares equal to "", so that case
            ' reaches the "SEM RETORNO" branch below.
            ptResult = TesteFimAFim(CInt(Sessao), CStr(SenhaAtivacao), CStr(DadosVenda))
            Resultado = Marshal.PtrToStringAnsi(ptResult)

            ' Request and reply are logged only when GravaLogSat is on. The Catch block below logs
            ' unconditionally.
            If GravaLogSat Then
                SatGravaLog("SOLICITACAO TesteFimAFim: " & Sessao)
                SatGravaLog("RETORNO: " & Resultado)
            End If

            ' Example: the reply "123|09000|msg|x|texto" splits into five fields. Field 1 is
            ' "09000", so the function returns "Emitido com sucesso" after "texto" is saved to the
            ' .ini file.
            If Resultado <> "" Then

                Dim conteudoRetorno() As String
                ' The reply is pipe-separated: field 0 is the session, field 1 the return code and
                ' field 4 is written to the ini file. A reply with fewer than five fields, such as
                ' a port error text, is returned as it came.
                conteudoRetorno = Split(Resultado, "|")

                ' The .ini write replaces the msgsefaz key in section "NumeroCaixa" plus the
                ' register number. For register 7 that means section NumeroCaixa7, in a file whose
                ' name ends in 7.ini under the Sat folder.
                If conteudoRetorno.Length > 4 Then

                    'RN - GRAVA RESPOSTA DO SAT NO ARQUIVO PARA ACHAR ULTIMA RESPOSTA REFERENTE A CAIXA 
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", conteudoRetorno(4), Application.StartupPath & "\Sat\" & "ObviVikResp" & NumeroCaixaSat & ".ini")

                    ' Only the first five codes listed get a fixed text. Any other code is
                    ' returned with the prefix "ERRO DESCONHECIDO: ", so unexpected codes still
                    ' reach the caller.
                    Select Case conteudoRetorno(1)
                        Case "09000"
                            Erro = "Emitido com sucesso"
                        Case "09001"
                            Erro = "Código de ativação inválido."
                        Case "09002"
                            Erro = "SAT ainda não ativado."
                        Case "09098"
                            Erro = "SAT em processamento Tente novamente."
                        Case "09099"
                            Erro = "Erro desconhecido"
                        Case Else
                            Erro = "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select

                    ' Whatever the code, a five-field reply ends here with a message. Callers must
                    ' tell success from failure by comparing this text.
                    Return Erro
                Else
                    Erro = Resultado
                    Return Erro
                End If
            Else
                ' Reached when the call returned an empty string or a null pointer.
                Erro = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                Return Erro
            End If

        Catch ex As Exception
            ' The exception is logged even when GravaLogSat is off. Its message is returned
            ' instead of being rethrown, so callers always receive a string.
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Sends a signature value for the register and maps the reply code (05xxx) to a message. The
    ''' reply handling and .ini write follow the same pattern as the test sale above.
    ''' </summary>
    Public Function SatComunicarCertificadoICPBRASIL(ByVal Sessao As Integer, ByVal SenhaAtivacao As String, ByVal NumeroCaixaSat As String) As String
        Try

            Dim ptResult As IntPtr
            Dim erro As String = ""
            Dim resultado As String = ""
            Dim AssinaturaDigital As String = ""

            ' In homologation mode a fixed text serves as the signature. Otherwise AssinaDadosCnpj
            ' builds the signature from the developer CNPJ and the company CNPJ.
            If SatemHomologacao Then
                AssinaturaDigital = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT"
            Else
                ' VB is case-insensitive, so MdlLicenca here and Mdllicenca elsewhere refer to the
                ' same module.
                AssinaturaDigital = AssinaDadosCnpj(CnpjDesenvolvedor, MdlLicenca.CnpjEmpresa)
            End If

            ' SenhaAtivacao is passed as given. The result depends entirely on the returned
            ' string, converted and checked as in the test sale.
            ptResult = ComunicarCertificadoICPBRASIL(CInt(Sessao), CStr(SenhaAtivacao), AssinaturaDigital)
            resultado = Marshal.PtrToStringAnsi(ptResult)

            If GravaLogSat Then
                SatGravaLog("SOLICITACAO ComunicarCertificadoICPBRASIL: " & Sessao)
                SatGravaLog("RETORNO: " & resultado)
            End If

            If resultado <> "" Then

                Dim conteudoRetorno() As String
                conteudoRetorno = Split(resultado, "|")

                ' At least five fields are needed because field 4 is written to the .ini file.
                ' Shorter replies are returned without change.
                If conteudoRetorno.Length > 4 Then

                    'RN - GRAVA RESPOSTA DO SAT NO ARQUIVO PARA ACHAR ULTIMA RESPOSTA REFERENTE A CAIXA 
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", conteudoRetorno(4), Application.StartupPath & "\Sat\" & "ObviVikResp" & NumeroCaixaSat & ".ini")

                    ' Example: "10|05000|...|...|msg" returns "Certificado transmitido com
                    ' Sucesso". "10|05123|...|...|msg" returns "ERRO DESCONHECIDO: 05123".
                    Select Case conteudoRetorno(1)
                        Case "05000"
                            erro = "Certificado transmitido com Sucesso"
                        Case "05001"
                            erro = "código ativação inválido"
                        Case "05002"
                            erro = "Erro de comunicação com a SEFAZ."
                        Case "05003"
                            erro = "Certificado Inválido"
                        Case "05098"
                            erro = "SAT em processamento Tente novamente."
                        Case "05099"
                            erro = "Tente novamente."
                        Case Else
                            erro = "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select

                    ' Even "05000" comes back as text here, the same as the failure codes.
                    Return erro
                Else
                    erro = resultado
                    Return erro
                End If
            Else
                erro = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                Return erro
            End If

        Catch ex As Exception

            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' On code 15000, field 5 holds the Base64 log. The log is saved locally as
    ''' Log&lt;session&gt;.log, uploaded to the server and recorded in obvivik_log.
    ''' </summary>
    Public Function SatExtrairLogs(ByVal Sessao As Integer, ByVal SenhaAtivacao As String, ByVal NumeroCaixaSat As String) As String
        ' Only code 15000 triggers the local file, the server upload and the database insert.
        ' Every other outcome returns a message and stores nothing but the .ini field.
        Try

            Dim ptResult As IntPtr
            Dim erro As String = ""
            Dim resultado As String = ""

            ' This command takes only the session and the activation code. NumeroCaixaSat is used
            ' only for the .ini file and the database row.
            ptResult = ExtrairLogs(CInt(Sessao), CStr(SenhaAtivacao))
            resultado = Marshal.PtrToStringAnsi(ptResult)

            If GravaLogSat Then
                SatGravaLog("SOLICITACAO ExtrairLogs: " & Sessao)
                SatGravaLog("RETORNO: " & resultado)
            End If

            If resultado <> "" Then

                Dim conteudoRetorno() As String
                conteudoRetorno = Split(resultado, "|")

                ' The check guarantees fields 0 to 4 only. Field 5 is read under 15000 alone, and
                ' a reply without it raises an exception that the outer Catch turns into the
                ' returned text.
                If conteudoRetorno.Length > 4 Then

                    'RN - GRAVA RESPOSTA DO SAT NO ARQUIVO PARA ACHAR ULTIMA RESPOSTA REFERENTE A CAIXA 
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", conteudoRetorno(4), Application.StartupPath & "\Sat\" & "ObviVikResp" & NumeroCaixaSat & ".ini")

                    Select Case conteudoRetorno(1)
                        Case "15000"
                            ' The fields are named by position. Only numerosessao, which builds
                            ' the file name, and BlocoNota, which holds the log content, are used
                            ' further down.
                            Dim numerosessao As String = conteudoRetorno(0)
                            Dim CodeRetorno As String = conteudoRetorno(1)
                            Dim mensagemerro As String = conteudoRetorno(2)
                            Dim tamanhototal As String = conteudoRetorno(3)
                            Dim IdBlocoArquivo As String = conteudoRetorno(4)
                            ' The bytes of the log are decoded by DecodificarBase64. An invalid
                            ' block throws, and the outer Catch returns that message.
                            Dim BlocoNota As String = conteudoRetorno(5)
                            ' DecodificaBase64Log holds the whole log as one string, split into
                            ' lines below.
                            Dim DecodificaBase64Log As String = DecodificarBase64(BlocoNota)

                            Dim LogGrava As String = ""

                            ' The local LogsExtraido folder is created on first use, so the
                            ' StreamWriter below can open its path.
                            If Not Directory.Exists(Application.StartupPath & "\Sat\LogsExtraido") Then
                                Directory.CreateDirectory(Application.StartupPath & "\Sat\LogsExtraido")
                            End If

                            ' Any earlier file for the same session is removed first. Because the
                            ' writer below opens in append mode, this makes each extraction start
                            ' from an empty file.
                            If File.Exists(Application.StartupPath & "\Sat\LogsExtraido\Log" & numerosessao & ".log") Then
                                File.Delete(Application.StartupPath & "\Sat\LogsExtraido\Log" & numerosessao & ".log")
                            End If

                            Try
                                ' The folder is created on the server through a page request.
                                ' A failure here is only logged, and the upload below is still
                                ' attempted.
                                Dim WbCriaPasta As New System.Net.WebClient
                                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=LogsExtraido")
                                WbCriaPasta.Dispose()
                            Catch ex As Exception
                                ' Only logged. Execution carries on to write the file and try the
                                ' upload.
                                SatGravaLog("ERROR NA GRAVACAO NA CRIACAO DA PASTA NO SERVIDOR: " & ex.Message)
                            End Try

                            Dim cInserirIntoLog As String = ""

                            ' Example: the decoded text "a" & vbLf & "b" becomes "a" & vbNewLine &
                            ' "b" & vbNewLine, so lines end with CR+LF in the saved file.
                            Dim Explodequebralinha() As String = Split(DecodificaBase64Log, vbLf)
                            For index = 0 To Explodequebralinha.Length - 1
                                LogGrava = LogGrava & Explodequebralinha(index) & vbNewLine
                            Next

                            ' Append mode (True), but the file was deleted just above. WriteLine
                            ' adds one more line break after the already terminated text.
                            Dim Writer As New System.IO.StreamWriter(Application.StartupPath & "\Sat\LogsExtraido\Log" & numerosessao & ".log", True)
                            Writer.WriteLine(LogGrava)
                            Writer.Close()
                            Writer.Dispose()

                            Try
                                ' The target URL is built from ServidorBancoGw and PortaWamp. The
                                ' local file path must match the name the writer just used.
                                Dim enderecoResultado As String = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/salvaraquivo.php?caminho=LogsExtraido/"
                                Dim arquivoEnvio As String = (Application.StartupPath & "\Sat\LogsExtraido\Log" & numerosessao & ".log")
                                Using cliente As New System.Net.WebClient()
                                ' UploadFile sends the file in a POST request and returns the
                                ' response body as bytes. That body is decoded as ASCII only so it
                                ' can be logged.
                                Dim retorno() As Byte = cliente.UploadFile(enderecoResultado, arquivoEnvio)
                                Dim resultado3 As String = System.Text.Encoding.ASCII.GetString(retorno)
                                SatGravaLog("ARQUIVO XML SALVO NO SERVIDOR: " & resultado3)
                                End Using
                            Catch ex As Exception
                                ' A failed upload is only logged. The database insert after this
                                ' block still runs and records the server path.
                                SatGravaLog("ERROR NA GRAVACAO DO AQUIVO NO SERVIDOR: " & ex.Message)
                            End Try

                            'RN - INSERI NO BANCO A QUESTAO DE LOG PADRAO
                            RealizaConecaoMysqlDinamicaDataTable("insert into obvivik_log (numero_caixa,codigo_operador,nome_operador,idloja,datahora,numero_sessao,caminho_arquivo) values ('" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NumeroCaixaSat) & "','" & "9999" & "','" & "GwGerenciadorSat" & "','" & Mdllicenca.Idloja & "','" & ObterDataHoraPadraoMysql() & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(numerosessao) & "','" & "/Gwfuncoes/sat/LogsExtraido/Log" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(numerosessao) & ".log" & "')", 1)

                            ' Once the database row is inserted, this success text is returned
                            ' even if the server folder or the upload failed earlier.
                            Return "Transferência completa"

                        ' For codes other than 15000 nothing is written locally, uploaded or
                        ' inserted.
                        Case "15001"
                            Return "Código de ativação inválido."
                        Case "15002"
                            Return "Transferência em andamento"
                        Case "15098"
                            Return "SAT em processamento Tente novamente."
                        Case "15099"
                            Return "Erro desconhecido"
                        Case Else
                            ' Unknown codes come back with the code appended, as in the other
                            ' commands.
                            Return "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select

                Else
                    ' A reply with fewer than five fields is returned unchanged.
                    Return resultado
                End If
            Else
                Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception

            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Triggers the software update and maps the 14xxx codes to messages. This is the only command
    ''' here that does not touch the .ini file, which is why it takes no register number.
    ''' </summary>
    Public Function SatAtualizarSoftwareSAT(ByVal Sessao As Integer, ByVal SenhaAtivacao As String) As String
        Try

            Dim ptResult As IntPtr
            Dim erro As String = ""
            Dim resultado As String = ""

            ' As in the other commands, a null pointer converts to Nothing and ends in the "SEM
            ' RETORNO" branch.
            ptResult = AtualizarSoftwareSAT(CInt(Sessao), CStr(SenhaAtivacao))
            resultado = Marshal.PtrToStringAnsi(ptResult)

            If GravaLogSat Then
                SatGravaLog("SOLICITACAO AtualizarSoftwareSAT: " & Sessao)
                SatGravaLog("RETORNO: " & resultado)
            End If

            If resultado <> "" Then

                Dim conteudoRetorno() As String
                conteudoRetorno = Split(resultado, "|")

                ' Two fields are enough here because only the return code in field 1 is read. A
                ' reply such as "5|14000" is already mapped.
                If conteudoRetorno.Length > 1 Then

                    ' With no .ini write, the register's file keeps the field saved by the last
                    ' other command.
                    Select Case conteudoRetorno(1)
                        Case "14000"
                            erro = "Software Atualizado com Sucesso"
                        Case "14001"
                            erro = "Código de ativação inválido."
                        Case "14002"
                            erro = "Atualização em Andamento"
                        Case "14003"
                            erro = "Erro na atualização"
                        Case "14004"
                            erro = "Arquivo de atualização inválido"
                        Case "14098"
                            erro = "SAT em processamento Tente novamente."
                        Case "14099"
                            erro = "Erro desconhecido"
                        Case Else
                            erro = "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select

                    ' Success ("14000") is also returned as a message string.
                    Return erro
                Else
                    erro = resultado
                    Return erro
                End If
            Else
                erro = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                Return erro
            End If

        Catch ex As Exception

            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Sends the option, the new code and its confirmation unchanged. The 18xxx reply codes decide
    ''' both the returned message and whether the module's stored activation code is replaced.
    ''' </summary>
    Public Function SatTrocarCodigoDeAtivacao(ByVal Sessao As Integer, ByVal SenhaAtivacao As String, ByVal OpcaoCodigo As Integer, ByVal NovoCodigo As String, ByVal ConfirmaCodigo As String, ByVal NumeroCaixaSat As String) As String
        Try

            Dim ptResult As IntPtr
            Dim erro As String = ""
            Dim resultado As String = ""

            ' OpcaoCodigo, NovoCodigo and ConfirmaCodigo are passed through unchecked. Whether the
            ' new code and its confirmation match is left to the called function.
            ptResult = TrocarCodigoDeAtivacao(CInt(Sessao), CStr(SenhaAtivacao), CInt(OpcaoCodigo), CStr(NovoCodigo), CStr(ConfirmaCodigo))
            resultado = Marshal.PtrToStringAnsi(ptResult)

            If GravaLogSat Then
                SatGravaLog("SOLICITACAO TrocarCodigoDeAtivacao: " & Sessao)
                SatGravaLog("RETORNO: " & resultado)
            End If

            If resultado <> "" Then

                Dim conteudoRetorno() As String
                conteudoRetorno = Split(resultado, "|")

                ' Five or more fields are required for the .ini write. Shorter replies are
                ' returned as they are, and CodigoAtivacaoSat stays unchanged.
                If conteudoRetorno.Length > 4 Then

                    'RN - GRAVA RESPOSTA DO SAT NO ARQUIVO PARA ACHAR ULTIMA RESPOSTA REFERENTE A CAIXA 
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", conteudoRetorno(4), Application.StartupPath & "\Sat\" & "ObviVikResp" & NumeroCaixaSat & ".ini")

                    ' Example: "8|18000|...|...|msg" stores NovoCodigo and returns the success
                    ' text. "8|18001|..." returns "Código de ativação inválido." and keeps the old
                    ' code.
                    Select Case conteudoRetorno(1)
                        Case "18000"
                            ' Module state is changed only on success, so later code that reads
                            ' CodigoAtivacaoSat sees the new code. The caller's SenhaAtivacao
                            ' variable is not updated.
                            CodigoAtivacaoSat = NovoCodigo
                            Return "Código de ativação alterado com sucesso."
                        Case "18001"
                            Return "Código de ativação inválido."
                        Case "18002"
                            Return "Código de ativação de emergência Incorreto."
                        Case "18098"
                            Return "SAT em processamento Tente novamente."
                        Case "18099"
                            Return "Erro desconhecido"
                        Case Else
                            Return "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select
                Else
                    ' No code change is recorded for a reply shorter than five fields.
                    Return resultado
                End If
            Else
                Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Requests unblocking of the device and maps the 17xxx codes to messages. The reply handling
    ''' and .ini write follow the pattern of the other commands.
    ''' </summary>
    Public Function SatDesBloquearSAT(ByVal Sessao As Integer, ByVal SenhaAtivacao As String, ByVal NumeroCaixaSat As String) As String
        Try

            Dim ptResult As IntPtr
            Dim erro As String = ""
            Dim resultado As String = ""

            ' Only the session and the activation code are sent. NumeroCaixaSat serves only to
            ' choose the .ini section and file.
            ptResult = DesbloquearSAT(CInt(Sessao), CStr(SenhaAtivacao))
            resultado = Marshal.PtrToStringAnsi(ptResult)

            If GravaLogSat Then
                SatGravaLog("SOLICITACAO DesbloquearSAT: " & Sessao)
                SatGravaLog("RETORNO: " & resultado)
            End If

            If resultado <> "" Then

                Dim conteudoRetorno() As String
                conteudoRetorno = Split(resultado, "|")

                ' The .ini field is saved before the code is examined, so it is stored for both
                ' failure and success replies.
                If conteudoRetorno.Length > 4 Then

                    'RN - GRAVA RESPOSTA DO SAT NO ARQUIVO PARA ACHAR ULTIMA RESPOSTA REFERENTE A CAIXA 
                    WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", conteudoRetorno(4), Application.StartupPath & "\Sat\" & "ObviVikResp" & NumeroCaixaSat & ".ini")

                    ' Three codes (17002, 17003 and 17004) each have their own text, so callers
                    ' can tell those cases apart by the returned message.
                    Select Case conteudoRetorno(1)
                        Case "17000"
                            Return "Equipamento SAT desbloqueado com sucesso."
                        Case "17001"
                            Return "código ativação inválido"
                        Case "17002"
                            Return "SAT bloqueado pelo contribuinte.Verifique configurações na SEFAZ"
                        Case "17003"
                            Return "SAT bloqueado pela SEFAZ"
                        Case "17004"
                            Return "Erro de comunicação com a SEFAZ"
                        Case "17098"
                            Return "SAT em processamento Tente novamente."
                        Case "17099"
                            Return "Erro desconhecido"
                        Case Else
                            Return "ERRO DESCONHECIDO: " & conteudoRetorno(1)
                    End Select
                Else
                    ' A short reply, for example a single error text, reaches the caller without
                    ' change.
                    Return resultado
                End If
            Else
                ' Also returned when PtrToStringAnsi produced Nothing from a null pointer.
                Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception

            ' As in every command here, the exception is always logged and its message is
            ' returned, not rethrown.
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function

#End Region

End Module
