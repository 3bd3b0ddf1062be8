' Provides helpers for NFC-e XML handling: a lookup from a state abbreviation to a two-digit code,
' a reader that pulls one child element's text from an XML file, a routine that files a generated
' XML into a dated local folder tree and mirrors it to a server over HTTP, and a query that
' reports the configured certificate's expiry. The archiving and certificate routines rely on
' module-level state shared through the partial module (Idloja, ServidorBancoGw, PortaWamp,
' GravaLogSat) and log through SatGravaLog. Every routine catches exceptions and turns them into a
' return value, so callers receive a message string or False rather than an error.
Imports System.Text
Imports System.Xml
Imports NFe.Servicos
Imports NFe.Classes
Imports NFe.Utils
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Partial Module mdlfuncoesgerais
    ''' <summary>
    ''' Matches the abbreviation exactly and case-sensitively, so "sp" or " SP" matches no case.
    ''' With no declared return type the result is Object, and an abbreviation outside the list
    ''' falls past End Select and returns Nothing.
    ''' </summary>
    Public Function ObterCodigoMunicipio2Digitos(EstadoNfe As String)

        Try
            Select Case EstadoNfe
                Case "AC"
                    Return "12"
                Case "AL"
                    Return "27"
                Case "AM"
                    Return "13"
                Case "AP"
                    Return "16"
                Case "BA"
                    Return "29"
                Case "CE"
                    Return "23"
                Case "DF"
                    Return "53"
                Case "ES"
                    Return "32"
                Case "GO"
                    Return "52"
                Case "MA"
                    Return "21"
                Case "MS"
                    Return "50"
                Case "MT"
                    Return "51"
                Case "MG"
                    Return "31"
                Case "PA"
                    Return "15"
                Case "PB"
                    Return "25"
                Case "PE"
                    Return "26"
                Case "PI"
                    Return "22"
                Case "PR"
                    Return "41"
                Case "RJ"
                    Return "33"
                Case "RN"
                    Return "24"
                Case "RO"
                    Return "11"
                Case "RR"
                    Return "14"
                Case "RS"
                    Return "43"
                Case "SC"
                    Return "42"
                Case "SE"
                    Return "28"
                Case "SP"
                    Return "35"
                Case "TO"
                    Return "17"
            End Select


        Catch ex As Exception
            ' The message comes back in the same place as a code, so a caller cannot tell an error
            ' from a result by type.
            Return ex.Message
        End Try

    End Function
    ''' <summary>
    ''' Returns the trimmed text of the first child named CampoLeitura under any element named
    ''' CaminhoCampo, or Nothing when no such pair exists after the loops finish.
    ''' </summary>
    Function LerCampoXml(ByVal CaminhoNomeXml As String, ByVal CaminhoCampo As String, ByVal CampoLeitura As String) As String
        Try
            Dim xmldoc As New XmlDocument

            xmldoc.Load(CaminhoNomeXml)
            ' GetElementsByTagName searches descendants at every depth, so CaminhoCampo is a
            ' single element name, not a path.
            Dim lista As XmlNodeList = xmldoc.DocumentElement.GetElementsByTagName(CaminhoCampo)
            Dim valor As String = ""
            For Each item As XmlNode In lista
                For i = 0 To item.ChildNodes.Count - 1
                    ' Only direct children are compared, and Name includes any namespace prefix,
                    ' so a prefixed element needs the prefix in CampoLeitura.
                    If item.ChildNodes.Item(i).Name = CampoLeitura Then

                        Return item.ChildNodes.Item(i).InnerText.Trim

                    End If
                Next
            Next
        Catch ex As Exception
            ' A missing file or malformed XML yields the exception text as if it were the field
            ' value.
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Copies the XML named by NumeroChaveNFCe from StartupPath\Sat\NFeNFCe into a per-store,
    ''' per-register, per-date archive, then asks the server to build the same tree and uploads the
    ''' copy. It returns False only when the source file is missing or a local step throws.
    ''' </summary>
    Function GravaNFePastaPadrao(ByVal DataHoraXml As String, ByVal NumeroCaixaSat As String, ByVal NumeroPedido As String, ByVal NumeroChaveNFCe As String, Optional LocalEmissao As String = "Emissao") As Boolean
        Try
            Dim dataHoraXmlEditada, dataXmlEditada, horaXmlEditada, numeroChave As String
            numeroChave = NumeroChaveNFCe
            ' Picks digits by fixed positions from an ISO-like timestamp: "YYYY-MM-DDThh:mm:ss"
            ' becomes "YYYYMMDDhhmmss". All later slicing of DataHoraXml uses this compact form,
            ' where positions 1–4 are the year, 5–6 the month and 7–8 the day.
            DataHoraXml = Mid(DataHoraXml, 1, 4) & Mid(DataHoraXml, 6, 2) & Mid(DataHoraXml, 9, 2) & Mid(DataHoraXml, 12, 2) & Mid(DataHoraXml, 15, 2) & Mid(DataHoraXml, 18, 2)
            dataHoraXmlEditada = Mid(DataHoraXml, 1, 4) & "-" & Mid(DataHoraXml, 5, 2) & "-" & Mid(DataHoraXml, 7, 2) & " " & Mid(DataHoraXml, 9, 2) & ":" & Mid(DataHoraXml, 11, 2) & ":" & Mid(DataHoraXml, 13, 2)
            dataXmlEditada = Mid(DataHoraXml, 1, 4) & "-" & Mid(DataHoraXml, 5, 2) & "-" & Mid(DataHoraXml, 7, 2)
            ' Each level is checked and created in turn, giving
            ' Sat\NFeNFCe\NFCe\LocalEmissao\Idloja\NumeroCaixa<n>\YYYY\MM\DDMMYYYY.
            If Not Directory.Exists(Application.StartupPath & "\Sat") Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat")
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe") Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe")
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe") Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe")
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat)
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4)) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4))
            End If
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2)) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2))
            End If
            ' The last folder reorders the date as day, month, year, e.g. "YYYYMMDD..." becomes
            ' "DDMMYYYY".
            If Not Directory.Exists(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2) & "\" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4)) Then
                Directory.CreateDirectory(Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2) & "\" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4))
            End If
            Dim localOrigem, CaminhoNfe As String
            If File.Exists(Application.StartupPath & "\Sat\NFeNFCe\" & numeroChave) Then
                localOrigem = Application.StartupPath & "\Sat\NFeNFCe\" & numeroChave
                ' File.Copy without overwrite throws if the target already exists, so archiving
                ' the same key twice lands in the outer Catch and returns False.
                File.Copy(localOrigem, Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2) & "\" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4) & "\" & numeroChave)
            Else
                Return False
            End If
            CaminhoNfe = Application.StartupPath & "\Sat\NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2) & "\" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4) & "\" & numeroChave
            ' The server folders are created one level per request, parents first, each request
            ' returning before the next level is requested. Errors here are only logged, and the
            ' upload is still attempted.
            Try
                Dim WbCriaPasta As New System.Net.WebClient
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe")
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe")
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao)
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja)
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat)
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4))
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2))
                WbCriaPasta.DownloadString("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/criapasta.php?caminho=NFeNFCe\NFCe\" & LocalEmissao & "\" & Idloja & "\NumeroCaixa" & NumeroCaixaSat & "\" & Mid(DataHoraXml, 1, 4) & "\" & Mid(DataHoraXml, 5, 2) & "\" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4))
                WbCriaPasta.Dispose()
            Catch ex As Exception
                SatGravaLog("ERROR NA GRAVACAO NA CRIACAO DA PASTA NO SERVIDOR: " & ex.Message)
            End Try

            Try
                ' The target folder is passed in the query string and the file itself goes in the
                ' request body.
                Dim caminho As String = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/sat/salvaraquivo.php?caminho=NFeNFCe/NFCe\" & LocalEmissao & "/" & Idloja & "/NumeroCaixa" & NumeroCaixaSat & "/" & Mid(DataHoraXml, 1, 4) & "/" & Mid(DataHoraXml, 5, 2) & "/" & Mid(DataHoraXml, 7, 2) & Mid(DataHoraXml, 5, 2) & Mid(DataHoraXml, 1, 4) & "/"
                Dim data() As Byte
                Using webClient As New WebClient()
                ' UploadFile sends the file as a multipart POST and returns the raw response body,
                ' which is decoded as ASCII only for logging.
                data = webClient.UploadFile(caminho, CaminhoNfe)
                Dim resp As String = Encoding.ASCII.GetString(data)
                SatGravaLog("ARQUIVO XML SALVO NO SERVIDOR: " & resp)
                End Using
            Catch ex As Exception
                SatGravaLog("ERROR NA GRAVACAO DO AQUIVO NO SERVIDOR: " & ex.Message)
                ' An upload failure is logged but still reported as success, because the local
                ' archive copy already exists.
                Return True
            End Try
            Return True
        Catch ex As Exception
            ' Any local failure, from folder creation or the copy, ends here.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the expiration date string of the certificate whose serial is configured for the
    ''' current store, "NENHUM CONFIGURACAO ENCONTRADA" when no serial is configured, or an
    ''' exception message.
    ''' </summary>
    Function CertificadoConsulta() As String
        Try
            If GravaLogSat Then
                SatGravaLog("SOLICITACAO: CONSULTA CERTIFICADO")
            End If
            Dim dtsql As New DataTable
            ' A Nothing Idloja is replaced by an empty string before escaping, and rows with an
            ' empty serial are excluded; only the first returned row is used.
            dtsql = RealizaConecaoMysqlDinamicaDataTable("select certificado_serial from gw_configuracao where idloja='" & MySqlHelper.EscapeString(If(Idloja, "")) & "' and certificado_serial<>''", 1)
            If dtsql.Rows.Count > 0 Then
                Dim certificado As X509Certificate2 = Nothing
                Dim store As X509Store = _
                    New X509Store(StoreName.My, StoreLocation.CurrentUser)
                ' The current user's personal store is opened read-only, so the lookup never
                ' changes certificates.
                store.Open(OpenFlags.ReadOnly)
                Dim col As X509Certificate2Enumerator = store.Certificates.GetEnumerator()
                Dim crt As X509Certificate2
                While (col.MoveNext())
                    crt = col.Current
                    ' The comparison ignores case, so a serial stored in lower case still matches
                    ' the store's upper-case form.
                    If (((Not IsNothing(crt.SerialNumber)) And crt.SerialNumber.ToUpper.Equals(dtsql.Rows(0).Item("certificado_serial").ToString, StringComparison.CurrentCultureIgnoreCase))) Then
                        certificado = crt
                        Exit While
                    End If
                End While
                store.Close()
                If GravaLogSat Then
                    ' GetExpirationDateString formats the date in local time using the current
                    ' culture, so the text varies by machine settings.
                    SatGravaLog("RESPOSTA: " & certificado.GetExpirationDateString)
                End If
                Return certificado.GetExpirationDateString
            Else
                If GravaLogSat Then
                    SatGravaLog("RESPOSTA: NENHUM CONFIGURACAO ENCONTRADA")
                End If
                Return "NENHUM CONFIGURACAO ENCONTRADA"
            End If
        Catch ex As Exception
            If GravaLogSat Then
                SatGravaLog("ERRO: " & ex.Message)
            End If
            ' The exception text is returned in place of a date, and it is logged only when
            ' GravaLogSat is set.
            Return ex.Message
        End Try

    End Function

End Module
