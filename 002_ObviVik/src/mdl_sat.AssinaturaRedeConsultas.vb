' Wraps the native SAT device calls (block, associate signature, network setup, session and status
' queries, error code, opening the port) and turns each reply pointer into a managed string. Most
' wrappers optionally log request and reply, split the reply on pipes, save its message field to
' the register's INI file and map the result code to a Portuguese message. Exceptions are logged
' and their text is returned, so callers get a string in every case. Session numbers come from
' GeraNumeroSesssao, which is backed by a MySQL auto-increment table. A successful association
' calls GravaNumeroSerieEquipamento, which queries the status with a fresh session and stores the
' device serial number in the database and in the configuration. The RSA helpers sign the
' developer and client CNPJs together with SHA-256 using the configured crypto provider's default
' key container.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text
Imports System.ComponentModel
Imports System.Security

Partial Module mdl_sat


    ''' <summary>
    ''' Replies are pipe-separated, with the result code in field 1. The message field is written to
    ''' section NumeroCaixa&lt;n&gt; of Sat\ObviVikResp&lt;n&gt;.ini before the code is interpreted,
    ''' so the file always holds the last reply.
    ''' </summary>
    Function SatBloquearSAT(Sessao As Integer, SenhaAtivacao As String, NumeroCaixaSat As String) As String
        Dim CodSat As IntPtr
        Dim RetornoSat As String
        Dim Retorno As String
        Dim CamposRetorno() As String
        Dim Chave As String
        Dim msgsefaz As String
        Try
            Retorno = ""
            RetornoSat = ""
            ' The native call returns a pointer to an ANSI string, and PtrToStringAnsi copies it
            ' into a managed string before any parsing happens.
            CodSat = BloquearSAT(Sessao, SenhaAtivacao)
            Retorno = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO BloquearSAT: " & Sessao)
                SatGravaLog("RETORNO: " & Retorno)
            End If
            If Retorno <> "" Then
                CamposRetorno = Split(Retorno, "|")
                ' Only replies with at least five fields count as structured. For example,
                ' "a|16000|b|c|msg" splits into five items: item 1, "16000", picks the message and
                ' item 4, "msg", goes to the INI.
                If CamposRetorno.Length > 4 Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"
                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, CamposRetorno(4), Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    Select Case CamposRetorno(1)
                        Case "16000"
                            RetornoSat = "Equipamento SAT bloqueado com sucesso."
                        Case "16001"
                            RetornoSat = "código ativação inválido"
                        Case "16002"
                            RetornoSat = "Equipamento SAT já está bloqueado."
                        Case "16003"
                            RetornoSat = "Erro de comunicação com a SEFAZ"
                        Case "16004"
                            RetornoSat = "Não existe parametrização de bloqueio disponível Verifique configurações na SEFAZ()"
                        Case "16098"
                            RetornoSat = "SAT em processamento Tente novamente."
                        Case "16099"
                            RetornoSat = "Erro desconhecido"
                        Case Else
                            ' Codes outside the 16xxx set are passed back with the raw code
                            ' appended, so the caller can still see what the device sent.
                            RetornoSat = "ERRO DESCONHECIDO: " & CamposRetorno(1)
                    End Select
                Else
                    ' A reply without enough pipes, such as a plain error text from the library,
                    ' is stored whole and returned unchanged.
                    mdlfuncoesgerais.WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", Retorno, Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    RetornoSat = Retorno
                End If
            Else
                ' Reached when the native call gives an empty string.
                RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            ' This is logged even when GravaLogSat is off, so exceptions always reach the log
            ' file.
            SatGravaLog("RETORNO: " & ex.Message)
            RetornoSat = ex.Message
        End Try
        Return RetornoSat
    End Function
    ''' <summary>
    ''' Signs the ASCII bytes of developer CNPJ followed by client CNPJ with the key in the provider
    ''' named by CertificadoProvedor, of type CertificadoTipo. It then checks the signature against
    ''' the same key before returning it as Base64; on an exception it returns the VB Err
    ''' description that the caught exception sets.
    ''' </summary>
    Function AssinaDadosCnpj(CnpjDesenvolvedor As String, CnpjCliente As String) As String
        Try
            Dim Mensagem As String
            Dim AssinaturaAc As String
            Dim CspParams As CspParameters
            Dim RSAalg As RSACryptoServiceProvider
            Dim plaintext As Byte()
            Dim signature As Byte()
            Dim DadosPassword As New SecureString
            CspParams = New CspParameters(CInt(CertificadoTipo), CertificadoProvedor)
            ' UseDefaultKeyContainer makes the provider open its default container instead of a
            ' named one, so the signing key is whatever that container holds on this machine.
            CspParams.Flags = CspProviderFlags.UseDefaultKeyContainer
            RSAalg = New RSACryptoServiceProvider(CspParams)
            ' The order matters: developer first, then client, with no separator. Swapping the
            ' arguments produces a different signature.
            Mensagem = CnpjDesenvolvedor & CnpjCliente
            plaintext = System.Text.Encoding.ASCII.GetBytes(Mensagem)
            ' SignData hashes the bytes with SHA-256 and signs the hash with the RSA private key.
            signature = RSAalg.SignData(plaintext, "SHA256")
            AssinaturaAc = Convert.ToBase64String(signature)
            ' Checking the signature with the same key pair catches a provider that signed with an
            ' unexpected key. In that case the caller gets the fixed error text instead of Base64.
            If RSAalg.VerifyData(plaintext, "SHA256", signature) Then
                Return AssinaturaAc
            Else
                Return "ERRO NA ASSINATURA"
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return Err.Description
        End Try
    End Function

    Function GeraChaveVinculacaoSistema(CnpjClienteFinal As String) As String
        Try
            Dim TextoAssinado As String
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO GeraChaveVinculacaoSistema: ")
            End If
            ' Uses the module-level CnpjDesenvolvedor, so only the client CNPJ changes between
            ' calls.
            TextoAssinado = AssinaDadosCnpj(CnpjDesenvolvedor, CnpjClienteFinal)
            If GravaLogSat = True Then
                SatGravaLog("RETORNO: " & TextoAssinado)
            End If
            Return TextoAssinado
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return Err.Description
        End Try
    End Function

    Function SatAssociarAssinatura(Sessao As Integer, SenhaAtivacao As String, NumeroCaixaSat As String) As String
        Dim CodSat As IntPtr
        Dim RetornoSat As String
        Dim Retorno As String
        Dim argument As String
        Dim AssinaturaAc As String
        Dim CamposRetorno() As String
        Dim Chave As String
        Dim msgsefaz As String
        Try
            Retorno = ""
            RetornoSat = ""
            AssinaturaAc = ""
            argument = ""

            ' This CNPJ concatenation is the value sent in production mode. In homologation mode
            ' it is replaced below, and the CNPJ argument becomes one of two fixed strings.
            AssinaturaAc = CnpjDesenvolvedor & MdlLicenca.CnpjEmpresa
            If SatemHomologacao = True Then
                AssinaturaAc = "SGR-SAT SISTEMA DE GESTAO E RETAGUARDA DO SAT"
                ' The configured test model decides which fixed CNPJ string goes with the fixed
                ' signature text.
                If mdlfuncoesgerais.ConfiguracaoGeral.Sat.SatModeloHomologa = "TANCA" Then
                    CodSat = AssociarAssinatura(Sessao, SenhaAtivacao, "1671611400017208723218000186", AssinaturaAc)
                Else
                    CodSat = AssociarAssinatura(Sessao, SenhaAtivacao, "1671611400017261099008000141", AssinaturaAc)
                End If
            Else
                ' In production the concatenated CNPJs go as the CNPJ argument and
                ' ChaveLiberacaoSat as the signature. The latter is expected to be the Base64 text
                ' produced by GeraChaveVinculacaoSistema for the same pair.
                CodSat = AssociarAssinatura(Sessao, SenhaAtivacao, AssinaturaAc, ChaveLiberacaoSat)
            End If
            Retorno = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO AssociarAssinatura: " & Sessao)
                SatGravaLog("RETORNO: " & Retorno)
            End If
            If Retorno <> "" Then
                CamposRetorno = Split(Retorno, "|")
                ' This reply needs only three fields, and its message sits in field 2, unlike the
                ' other wrappers here, which read field 4.
                If CamposRetorno.Length > 2 Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"
                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, CamposRetorno(2), Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    Select Case CamposRetorno(1)
                        Case "13000"
                            ' The serial number is recorded before the success text is set. Its
                            ' result string is not checked, so a failure there still reports the
                            ' association as registered.
                            GravaNumeroSerieEquipamento()
                            RetornoSat = "Assinatura do AC Registrada"
                        Case "13001"
                            RetornoSat = "código ativação inválido"
                        Case "13002"
                            RetornoSat = "Erro de comunicação com a SEFAZ."
                        Case "13003"
                            RetornoSat = "Assinatura fora do padrão informado"
                        Case "13004"
                            RetornoSat = "CNPJ da Software House CNPJ do emitente assinado no campo signAC difere do informado no campo CNPJvalue"
                        Case "13098"
                            RetornoSat = "SAT em processamento Tente novamente."
                        Case "13099"
                            RetornoSat = "Erro desconhecido"
                        Case Else
                            ' For unknown codes this appends field 2, the same message text
                            ' written to the INI, rather than the code.
                            RetornoSat = "ERRO DESCONHECIDO: " & CamposRetorno(2)
                    End Select
                Else
                    mdlfuncoesgerais.WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", Retorno, Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    RetornoSat = Retorno
                End If
            Else
                RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            RetornoSat = ex.Message
        End Try
        Return RetornoSat
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. MySqlHelper.EscapeString then escapes
    ''' quotes and backslashes so the value can sit inside the single-quoted literals of the queries
    ''' below.
    ''' </summary>
    Private Function TextoSql(Valor As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function

    ''' <summary>
    ''' After an association succeeds, this queries the operating status with a fresh session and
    ''' reads the device serial number from field 5 of the reply. The register number gets "9999"
    ''' appended, so register "01" writes its reply to ObviVikResp19999.ini.
    ''' </summary>
    Function GravaNumeroSerieEquipamento() As String
        Try
            Dim Valores() As String
            Dim retorno As String
            Dim Tempo As Integer
            Tempo = 0
            retorno = ""
' Each attempt asks GeraNumeroSesssao for a new session number. If that returns its error text,
' CInt raises, and the catch returns the exception message.
TENTAR:     retorno = SatConsultarStatusOperacional(CInt(GeraNumeroSesssao()), CodigoAtivacaoSat, MdlLicenca.NumeroCaixa & "9999")
            Valores = Split(retorno, "|")
            If Valores.Length > 4 Then
                ' The first update gives the serial to this register's row. The second clears the
                ' same serial from every other register, so a serial number stays on at most one
                ' row.
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_config_cx set numero_serie_sat='" & TextoSql(Valores(5)) & "' where numero_caixa='" & TextoSql(MdlLicenca.NumeroCaixa) & "'", 1)
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_config_cx set numero_serie_sat='' where numero_caixa<>'" & TextoSql(MdlLicenca.NumeroCaixa) & "' and numero_serie_sat='" & TextoSql(Valores(5)) & "'", 1)
                ' Also updates the in-memory configuration, so the running program sees the serial
                ' without reloading from the database.
                mdlfuncoesgerais.ConfiguracaoGeral.Sat.NumeroSerie = Valores(5)
                Return "OK"
            Else
                ' Only the text that SatConsultarStatusOperacional maps from code 10098 causes a
                ' retry. Tempo is incremented and a one-second sleep happens before the check, so
                ' there are at most 11 status queries: after the eleventh, Tempo is 11 and the
                ' loop gives up.
                If InStr(retorno, "SAT em processamento") > 0 Then
                    Tempo += 1
                    Threading.Thread.Sleep(1000)
                    If Tempo <= 10 Then
                        GoTo TENTAR
                    Else
                        Return "Erro ao gravar o numero de serie"
                    End If
                Else
                    Return "Erro ao gravar o numero de serie"
                End If
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Builds the network configuration XML and sends it to the device. The interface type and LAN
    ''' mode are fixed to ETHE and DHCP here, and all other address, Wi-Fi and proxy variables stay
    ''' empty.
    ''' </summary>
    Function SatConfigurarInterfaceDeRede(Sessao As Integer, SenhaAtivacao As String, NumeroCaixaSat As String) As String
        Dim CodSat As IntPtr
        Dim RetornoSat As String
        Dim Retorno As String
        Dim argument As String
        Dim CabTag As String
        Dim PrimTag As String
        Dim DadosTag As String
        Dim UltTag As String
        Dim tipoInter As String
        Dim DadosEthe As String
        Dim DadosWifi As String
        Dim tipoLan As String
        Dim LocIp As String
        Dim LocMascara As String
        Dim LocGateway As String
        Dim LocDns1 As String
        Dim LocDns2 As String
        Dim LocSsid As String
        Dim LocSenha As String
        Dim Proxy As String
        Dim ProxyIp As String
        Dim ProxyPorta As String
        Dim ProxyUser As String
        Dim ProxySenha As String

        Dim CamposRetorno() As String
        Dim Chave As String
        Dim msgsefaz As String
        Try
            Retorno = ""
            RetornoSat = ""
            CabTag = ""

            ' ControlChars.Quote puts the double quotes inside the XML declaration.
            PrimTag = "<?xml version=" & ControlChars.Quote & "1.0" & ControlChars.Quote & " encoding=" & ControlChars.Quote & "UTF-8" & ControlChars.Quote & "?>"
            DadosTag = "<config>"
            tipoInter = "ETHE"
            Proxy = ""
            ProxyIp = ""
            ProxyPorta = ""
            tipoLan = "DHCP"
            LocIp = ""
            LocMascara = ""
            LocGateway = ""
            LocDns1 = ""
            LocDns2 = ""
            LocSsid = ""
            LocSenha = ""
            ProxyUser = ""
            ProxySenha = ""
            DadosEthe = ""
            DadosWifi = ""
            argument = ""
            UltTag = "</config>"

            ' With the fixed values, the sent text is five CRLF-joined lines: the declaration,
            ' <config>, <tipoInter>ETHE</tipoInter>, <tipoLan>DHCP</tipoLan> and, after the last
            ' line break, </config>.
            CabTag = PrimTag & vbNewLine & DadosTag & vbNewLine
            If tipoInter = "ETHE" Then
                If tipoLan = "DHCP" Then
                    CabTag = CabTag & "<tipoInter>" & tipoInter & "</tipoInter>" & vbNewLine
                    CabTag = CabTag & "<tipoLan>" & tipoLan & "</tipoLan>" & vbNewLine
                Else
                End If
            Else
            End If

            CabTag = CabTag & UltTag

            CodSat = ConfigurarInterfaceDeRede(Sessao, SenhaAtivacao, CabTag)
            Retorno = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO ConfigurarInterfaceDeRede: " & Sessao)
                SatGravaLog("RETORNO: " & Retorno)
            End If
            If Retorno <> "" Then

                CamposRetorno = Split(Retorno, "|")
                If CamposRetorno.Length > 1 Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"

                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, CamposRetorno(4), Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    ' Result codes for this call are in the 12xxx range.
                    Select Case CamposRetorno(1)
                        Case "12000"
                            RetornoSat = "Rede Configurada com Sucesso"
                        Case "12001"
                            RetornoSat = "código ativação inválido"
                        Case "12002"
                            RetornoSat = "Dados fora do padrão a ser informado"
                        Case "12098"
                            RetornoSat = "SAT em processamento. Tente novamente."
                        Case "12099"
                            RetornoSat = "Erro desconhecido"
                        Case Else
                            RetornoSat = "ERRO DESCONHECIDO: " & CamposRetorno(1)
                    End Select
                Else
                    ' Unlike the block and association wrappers, a short reply here is returned
                    ' without being written to the INI file.
                    RetornoSat = Retorno
                End If
            Else
                RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            RetornoSat = ex.Message
        End Try
        Return RetornoSat
    End Function
    ''' <summary>
    ''' Asks the device, under a new session Sessao, about the outcome of the earlier session
    ''' SessaoConsultada. The caller gets only the mapped text, and the message field is kept in the
    ''' INI.
    ''' </summary>
    Function SatConsultarSessao(Sessao As Integer, SenhaAtivacao As String, SessaoConsultada As Integer, NumeroCaixaSat As String) As String
        Dim CodSat As IntPtr
        Dim RetornoSat As String
        Dim Retorno As String
        Dim CamposRetorno() As String
        Dim Chave As String
        Dim msgsefaz As String
        Try
            Retorno = ""
            RetornoSat = ""
            CodSat = ConsultarNumeroSessao(Sessao, SenhaAtivacao, SessaoConsultada)
            Retorno = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO ConsultarNumeroSessao: " & Sessao)
                SatGravaLog("RETORNO: " & Retorno)
            End If
            If Retorno <> "" Then

                CamposRetorno = Split(Retorno, "|")
                If CamposRetorno.Length > 4 Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"

                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, CamposRetorno(4), Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    ' Result codes for this call are in the 11xxx range. 11003 means the device
                    ' has no record of the queried session.
                    Select Case CamposRetorno(1)
                        Case "11000"
                            RetornoSat = "Emitido com sucesso"
                        Case "11001"
                            RetornoSat = "código ativação inválido"
                        Case "11002"
                            RetornoSat = "SAT ainda não ativado."
                        Case "11003"
                            RetornoSat = "Sessão não existe."
                        Case "11098"
                            RetornoSat = "SAT em processamento. Tente novamente."
                        Case "11099"
                            RetornoSat = "Erro desconhecido."
                        Case Else
                            RetornoSat = "ERRO DESCONHECIDO: " & CamposRetorno(1)
                    End Select
                Else
                    mdlfuncoesgerais.WritePrivateProfileString("NumeroCaixa" & NumeroCaixaSat, "msgsefaz", Retorno, Application.StartupPath & "\Sat\ObviVikResp" & NumeroCaixaSat & ".ini")
                    RetornoSat = Retorno
                End If
            Else
                RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            RetornoSat = ex.Message
        End Try
        Return RetornoSat
    End Function

    ''' <summary>
    ''' On success the full raw reply is returned instead of a message, so callers such as
    ''' GravaNumeroSerieEquipamento can split it and read its fields. Error codes are still mapped
    ''' to text.
    ''' </summary>
    Function SatConsultarStatusOperacional(Sessao As Integer, SenhaAtivacao As String, NumeroCaixaSat As String) As String
        Dim CodSat As IntPtr
        Dim RetornoSat As String
        Dim Retorno As String
        Dim CamposRetorno() As String
        Dim Chave As String
        Dim msgsefaz As String
        Try
            Retorno = ""
            RetornoSat = ""
            CodSat = ConsultarStatusOperacional(Sessao, SenhaAtivacao)
            Retorno = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO SatConsultarStatusOperacional: " & Sessao)
                SatGravaLog("RETORNO: " & Retorno)
            End If
            If Retorno <> "" Then
                ' These three port errors come back as plain text without pipes, so they are
                ' stored and returned before any field parsing.
                If Retorno = "Porta serial não está pronta, tente novamente" Or Retorno = "Erro ao tentar abrir a porta de comunicacao" Or Retorno = "Erro ao tentar abrir a porta" Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"

                    ' Here the INI path is PastaSat instead of the startup path's Sat folder.
                    ' The register number also goes through CInt, so "01" writes ObviVikResp1.ini,
                    ' and a non-numeric value raises an error that ends up in the catch.
                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, Retorno, PastaSat & "\ObviVikResp" & CInt(NumeroCaixaSat) & ".ini")
                    Return Retorno
                End If

                CamposRetorno = Split(Retorno, "|")
                If CamposRetorno.Length > 0 Then
                    Chave = "NumeroCaixa" & NumeroCaixaSat
                    msgsefaz = "msgsefaz"

                    mdlfuncoesgerais.WritePrivateProfileString(Chave, msgsefaz, CamposRetorno(4), PastaSat & "\ObviVikResp" & CInt(NumeroCaixaSat) & ".ini")
                    Select Case CamposRetorno(1)
                        Case "10000"
                            ' Returning here skips RetornoSat, so the caller gets the untouched
                            ' pipe-separated reply.
                            Return Retorno
                        Case "10001"
                            RetornoSat = "Código de ativação inválido"
                        Case "10098"
                            RetornoSat = "SAT em processamento. Tente novamente."
                        Case "10099"
                            RetornoSat = "Erro desconhecido"
                        Case Else
                            RetornoSat = "ERRO DESCONHECIDO: " & CamposRetorno(1)
                    End Select
                Else
                    RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
                End If
            Else
                RetornoSat = "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            RetornoSat = ex.Message
        End Try
        Return RetornoSat
    End Function
    ''' <summary>
    ''' Inserts a row tagged with this register's number and reads back the newest id for that
    ''' register. It then deletes older rows of the same register and returns the id padded to six
    ''' digits, for example 42 becomes "000042".
    ''' </summary>
    Function GeraNumeroSesssao() As String
        Try
            Dim Dtconsulta As New DataTable
            Dim LastID As Single
TENTARNOVAMENTE:
            mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into obvivik_numero (numero_caixa) values ('" & TextoSql(MdlLicenca.NumeroCaixa) & "')", 1)
            Dtconsulta = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from obvivik_numero where numero_caixa='" & TextoSql(MdlLicenca.NumeroCaixa) & "' order by id desc limit 0,1", 1)
            If Dtconsulta.Rows.Count > 0 Then
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from obvivik_numero where id<'" & TextoSql(Dtconsulta.Rows(0).Item("id")) & "' and numero_caixa='" & TextoSql(MdlLicenca.NumeroCaixa) & "'", 1)
                ' A Single holds whole numbers exactly up to 16777216, so ids below the 999999
                ' limit convert without rounding.
                LastID = CSng(Dtconsulta.Rows(0).Item("id"))
                ' Once an id reaches 999999, the whole table is emptied for every register and the
                ' counter is set back to 1. The insert is then repeated, so session numbers never
                ' grow past six digits.
                If CDbl(Dtconsulta.Rows(0).Item("id")) >= 999999 Then
                    mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("delete from obvivik_numero", 1)
                    mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("ALTER TABLE obvivik_numero AUTO_INCREMENT = 1", 1)
                    GoTo TENTARNOVAMENTE
                End If
                Return CStr(LastID.ToString("000000"))
            Else
                SatGravaLog("ERRO NA GERACAO DO NUMERO DE SESSAO")
                ' Callers pass this through CInt, so this text makes the conversion raise in the
                ' caller.
                Return "ERRO NA GERACAO DO NUMERO DE SESSAO"
            End If

        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Returns the native text as is, with no logging or code mapping.
    ''' </summary>
    Function SatAbrirPortaSat() As String
        Dim CodSat As IntPtr
        Try
            CodSat = AbreSerialSAT()
            Return Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return Err.Description
        End Try
    End Function
    ''' <summary>
    ''' Reads the device's error code and maps the 08xxx results to messages. Its log entries are
    ''' labelled SatConsultaSat, not with the function name.
    ''' </summary>
    Function SatCodigoErro() As String
        Dim CodSat As IntPtr
        Dim Retorno() As String
        Dim Retorno2 As String
        Try
            Retorno2 = ""
            CodSat = CodigoErro()
            Retorno2 = Runtime.InteropServices.Marshal.PtrToStringAnsi(CodSat)
            If GravaLogSat = True Then
                SatGravaLog("SOLICITACAO: SatConsultaSat: ")
                SatGravaLog("RETORNO: " & Retorno2)
            End If

            If Retorno2 <> "" Then
                Retorno = Split(Retorno2, "|")
                ' Only field 1 is read, so two fields are enough to parse the reply.
                If Retorno.Length > 1 Then
                    Select Case Retorno(1)
                        Case "08000"
                            Return "SAT em operação."
                        Case "08098"
                            Return "SAT em processamento. Tente novamente."
                        Case "08099"
                            Return "Erro desconhecido."
                        Case Else
                            Return "ERRO DESCONHECIDO: " & Retorno(1)
                    End Select
                Else
                    Return Retorno2
                End If
            Else
                Return "ERRO DESCONHECIDO SEM RETORNO DO SAT"
            End If
        Catch ex As Exception
            SatGravaLog("RETORNO: " & ex.Message)
            Return ex.Message
        End Try
    End Function
End Module
