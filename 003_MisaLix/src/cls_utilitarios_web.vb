' Keeps one address (street, number, neighbourhood, city, state, CEP) and the coordinates and
' distances found for it, and fills these by calling PHP pages on ServidorBancoGw at port
' PortaWamp, reading their JSON through Newtonsoft's untyped DeserializeObject. ConsultaCep
' resolves a CEP first through MySQL tables and falls back to a web page; ObterLatitudeLongitude
' and VerificaAreaAtendimento then send the stored address fields. The e-commerce methods write
' the store's products and payment forms to an XML file, zip it with the product images, and
' record and list each export in gw_mobile_exportacao. State passes between calls through the
' fields, so the properties must be set before a lookup is called. Most methods report failure as
' False plus a message in Ocorrencia, while the export methods rethrow.
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Xml
Imports System.Collections.Generic
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports Ionic.Zip
Imports MySql.Data.MySqlClient

Public Class cls_utilitarios_web

#Region "PROPRIEDADES"
    ''' <summary>
    ''' Writes one element with the value as its text; XmlTextWriter escapes characters such as
    ''' &amp; and &lt; in the value, and the element name must be a valid XML name, which holds for
    ''' the column names passed by ExportaProdutoEcommerce.
    ''' </summary>
    Private Sub createNode(ByVal nomeCampo As String, ByVal valorCampo As String, ByVal writer As XmlTextWriter)

        writer.WriteStartElement(nomeCampo)
        writer.WriteString(valorCampo)
        writer.WriteEndElement()

    End Sub
    ''' <summary>
    ''' Address fields, written by ConsultaCep and read when ObterLatitudeLongitude and
    ''' VerificaAreaAtendimento build their URLs; _ocorrencia holds the message of the last failure.
    ''' </summary>
    Private _endereco, _cep, _bairro, _cidade, _estado, _ocorrencia As String
    Private _enderecoNumero As String
    ''' <summary>
    ''' Results of the two map lookups, kept as the strings the page returned and overwritten by
    ''' each call whether or not it succeeds.
    ''' </summary>
    Private _latitude, _longitude As String
    Private _distancia, _distanciaTexto As String
    Private _mediaTempo As String
    Public Property Endereco() As String
        Get
            Return _endereco
        End Get
        Set(ByVal value As String)
            _endereco = value
        End Set
    End Property
    Public Property Cep() As String
        Get
            Return _cep
        End Get
        Set(ByVal value As String)
            _cep = value
        End Set
    End Property
    Public Property Bairro() As String
        Get
            Return _bairro
        End Get
        Set(ByVal value As String)
            _bairro = value
        End Set
    End Property
    Public Property Cidade() As String
        Get
            Return _cidade
        End Get
        Set(ByVal value As String)
            _cidade = value
        End Set
    End Property
    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property
    ''' <summary>
    ''' CriaPastaProvedorLocal is the only method that clears this on success. ConsultaCep's
    ''' validation failures and empty local lookups return False without setting it, so after those
    ''' it can still hold an older message.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property
    Public Property EnderecoNumero() As String
        Get
            Return _enderecoNumero
        End Get
        Set(ByVal value As String)
            _enderecoNumero = value
        End Set
    End Property
    Public Property Latitude() As String
        Get
            Return _latitude
        End Get
        Set(ByVal value As String)
            _latitude = value
        End Set
    End Property
    Public Property Longitude() As String
        Get
            Return _longitude
        End Get
        Set(ByVal value As String)
            _longitude = value
        End Set
    End Property

    Public Property Distancia() As String
        Get
            Return _distancia
        End Get
        Set(value As String)
            _distancia = value
        End Set
    End Property
    Public Property DistanciaTexto() As String
        Get
            Return _distanciaTexto
        End Get
        Set(value As String)
            _distanciaTexto = value
        End Set
    End Property
    Public Property MediaTempo() As String
        Get
            Return _mediaTempo
        End Get
        Set(value As String)
            _mediaTempo = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Store id placed in every export query and in the export file name; concatenation uses its
    ''' string form, so 12 becomes "12".
    ''' </summary>
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property
    ''' <summary>
    ''' ExportaProdutoEcommerce sets this first to the base file name and, after a successful
    ''' export, to that name plus ".zip".
    ''' </summary>
    Private _nomeArquivoRetorno As String
    Public Property NomeArquivoRetorno() As String
        Get
            Return _nomeArquivoRetorno
        End Get
        Set(ByVal value As String)
            _nomeArquivoRetorno = value
        End Set
    End Property
    Private _nomeArquivoXml As String
    Public Property NomeArquivoXml() As String
        Get
            Return _nomeArquivoXml
        End Get
        Set(ByVal value As String)
            _nomeArquivoXml = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by EnviaDadosFeedBack when it reads (gravar False); they keep their earlier values
    ''' otherwise.
    ''' </summary>
    Public Property FeedTexto As String = ""
    Public Property FeedEstrela As String = ""
    Public Property NumeroAtendimento As String = ""
    Public Property TotalFeedBackFilnalizado As Double

    ''' <summary>
    ''' Creates the folder caminho on the local server (criapasta.php), or, given the address of another
    ''' page that takes a caminho (e.g. excluirarquivo.php), calls that page with it. True when it
    ''' answers OK; otherwise the answer goes to Ocorrencia.
    ''' </summary>
    Public Function CriaPastaProvedorLocal(ByVal caminho As String, ByVal enderecoPagina As String) As Boolean
        Try
            ' VB compares Nothing equal to "", so a Nothing address also takes this default.
            ' caminho is appended as given, without encoding; for caminho "x" the request goes to
            ' ".../criapasta.php?caminho=x".
            If enderecoPagina = "" Then enderecoPagina = "http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/criapasta.php?caminho="
            Dim resposta As String = New WebClient().DownloadString(enderecoPagina & caminho)
            ' The comparison is exact, so an answer such as "OK" followed by a line break counts
            ' as failure and becomes the message.
            _ocorrencia = IIf(resposta = "OK", "", resposta)
            Return resposta = "OK"
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a service order's feedback data to the feedback page (gravar) or asks it for the customer's
    ''' answer, which comes back as JSON like the other pages: retorno "sucesso", texto, estrela,
    ''' numero_os and total, or msgerror.
    ''' </summary>
    Public Function EnviaDadosFeedBack(ByVal link As String, ByVal gravar As Boolean) As Boolean
        Try
            ' The result is late-bound; a key missing from the JSON object reads as Nothing, so a
            ' missing "retorno" fails the check below and takes the msgerror path.
            Dim dynamicObject = JsonConvert.DeserializeObject(New WebClient().DownloadString(link))
            If dynamicObject("retorno") <> "sucesso" Then
                _ocorrencia = dynamicObject("msgerror")
                Return False
            End If
            ' When writing, only the status matters and the feedback properties are left
            ' untouched.
            If Not gravar Then
                FeedTexto = dynamicObject("texto")
                FeedEstrela = dynamicObject("estrela")
                NumeroAtendimento = dynamicObject("numero_os")
                ' "total" must convert to Double; otherwise the exception lands in the Catch and
                ' False is returned, though the three fields above have already been replaced.
                TotalFeedBackFilnalizado = dynamicObject("total")
            End If
            Return True
        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The licences (PCs) of a customer, from the maker's licence manager.
    ''' </summary>
    Public Function CarregaHistoricoPcsLicenca(ByVal codigoCliente As Object) As DataTable
        ' The table has a single "Licença" column with one row per licence, holding its ToString;
        ' no licences yields the column with no rows.
        Dim tabela As New DataTable
        tabela.Columns.Add("Licença", GetType(String))
        ' CLng throws on a code that can't convert to a number, and without a Try here that
        ' exception reaches the caller.
        For Each licenca In gestorLicenca.ObterDadosGestorLicenca(CLng(codigoCliente)).Licencas
            tabela.Rows.Add(licenca.ToString)
        Next
        Return tabela
    End Function

    ''' <summary>
    ''' Nothing becomes ""; any other value goes through MySqlHelper.EscapeString, which escapes
    ''' quotes and backslashes so it can sit between single quotes in the SQL text built by this
    ''' class.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Encodes one query-string value. Nothing becomes an empty string, as in a plain concatenation.
    ''' </summary>
    Private Function CodificaUrl(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return Uri.EscapeDataString(valor)
    End Function

    ''' <summary>
    ''' Sends the stored address, with accents removed by RemoveAcentos and each part encoded, plus
    ''' the store's own address, and copies the five result values from the answer before checking
    ''' "retorno".
    ''' </summary>
    Public Function ObterLatitudeLongitude() As Boolean
        Try

            ' The store address is sent as "street number,neighbourhood,city" without CodificaUrl,
            ' e.g. "RUA A", "10", "CENTRO", "X" give "RUA A 10,CENTRO,X"; spaces in it and in acao
            ' are escaped when the Uri is parsed.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwMapDeliveryPhp/clientes.php?acao=OBTER LATITUDE LONGITUDE&idloja=" & Idloja & "&endereco=" & CodificaUrl(RemoveAcentos(_endereco)) & "&numero=" & CodificaUrl(_enderecoNumero) & "&bairro=" & CodificaUrl(RemoveAcentos(_bairro)) & "&cidade=" & CodificaUrl(RemoveAcentos(_cidade)) & "&enderecoEmpresa=" & EnderecoEmpresa & " " & NumeroEmpresa & "," & BairroEmpresa & "," & CidadeEmpresa), HttpWebRequest)
            request.ContentType = "application/json; charset=utf-8"
            request.Accept = "application/json, text/javascript, */*"
            ' POST is used with no body written; every value travels in the query string.
            request.Method = "POST"

            Dim webResponse As WebResponse = request.GetResponse()


            Dim webStream As Stream = webResponse.GetResponseStream()
            Dim json As String = ""
            ' Lines are joined without separators, which leaves the JSON valid because a JSON
            ' string cannot hold a raw line break.
            Using reader__1 = New StreamReader(webStream)
                While Not reader__1.EndOfStream
                    json += reader__1.ReadLine()
                End While
            End Using

            Dim dynamicObject = JsonConvert.DeserializeObject(json)
            _latitude = dynamicObject("latitude")
            _longitude = dynamicObject("longitude")
            _distancia = dynamicObject("distancia")
            ' "distanciaTexo" is the key as this code reads it from the page's answer.
            _distanciaTexto = dynamicObject("distanciaTexo")
            _mediaTempo = dynamicObject("media")
            ' These pages answer "sucesso", while the CEP lookup answers "success".
            If dynamicObject("retorno") = "sucesso" Then

                Return True
            Else
                _ocorrencia = dynamicObject("msgerror")

                Return False
            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Same request and result handling as ObterLatitudeLongitude but with acao VERIFICA
    ''' ATENDIMENTO CLIENTE, and the address fields are sent as stored, without RemoveAcentos.
    ''' </summary>
    Public Function VerificaAreaAtendimento() As Boolean
        Try

            Dim request As HttpWebRequest = DirectCast(WebRequest.Create("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwMapDeliveryPhp/clientes.php?acao=VERIFICA ATENDIMENTO CLIENTE&idloja=" & Idloja & "&endereco=" & CodificaUrl(_endereco) & "&numero=" & CodificaUrl(_enderecoNumero) & "&bairro=" & CodificaUrl(_bairro) & "&cidade=" & CodificaUrl(_cidade) & "&enderecoEmpresa=" & EnderecoEmpresa & " " & NumeroEmpresa & "," & BairroEmpresa & "," & CidadeEmpresa), HttpWebRequest)
            request.ContentType = "application/json; charset=utf-8"
            request.Accept = "application/json, text/javascript, */*"
            request.Method = "POST"

            Dim webResponse As WebResponse = request.GetResponse()


            Dim webStream As Stream = webResponse.GetResponseStream()
            Dim json As String = ""
            Using reader__1 = New StreamReader(webStream)
                While Not reader__1.EndOfStream
                    json += reader__1.ReadLine()
                End While
            End Using

            Dim dynamicObject = JsonConvert.DeserializeObject(json)
            _latitude = dynamicObject("latitude")
            _longitude = dynamicObject("longitude")
            _distancia = dynamicObject("distancia")
            _distanciaTexto = dynamicObject("distanciaTexo")
            _mediaTempo = dynamicObject("media")
            If dynamicObject("retorno") = "sucesso" Then

                Return True
            Else
                _ocorrencia = dynamicObject("msgerror")

                Return False
            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
    Public Function ConsultaCep() As Boolean
        Try
            'Funcao que pega informacoes de um informado cep
            If Not IsNumeric(_cep) Then

                Return False
            End If

            If Not Len(_cep) = 8 Then

                Return False
            End If

            Dim cepTratado As String = _cep
            ' The first five digits, e.g. "01310" from "01310100", are looked up in cep_log_index
            ' to get the uf that names the table holding full CEPs.
            cepTratado = Mid(cepTratado, 1, 5)

            Dim dtCepValidador As New DataTable

            dtCepValidador = RealizaConecaoMysqlDataTable("select uf from cep_log_index where cep5='" & cepTratado & "'")

            If dtCepValidador.Rows.Count > 0 Then

                ' The uf value is used directly as the table name in the next query.
                Dim nomeTabela As String = dtCepValidador.Rows(0)("uf")
                cepTratado = _cep
                ' Mid from position 6 takes the remaining three digits, so "01310100" becomes
                ' "01310-100", the hyphenated form these tables store.
                cepTratado = Mid(cepTratado, 1, 5) & "-" & Mid(cepTratado, 6, 8)
                dtCepValidador = Nothing

                dtCepValidador = RealizaConecaoMysqlDataTable("select * from " & nomeTabela & " where cep='" & cepTratado & "'")

                If dtCepValidador.Rows.Count > 0 Then
                    ' Street type and name are joined by a space, stripped of accents and
                    ' upper-cased, e.g. "Rua" and "Augusta" give "RUA AUGUSTA"; the state becomes
                    ' the upper-cased table name, and Cep and EnderecoNumero stay as they were.
                    _endereco = UCase(RemoveAcentos(dtCepValidador.Rows(0)("tp_logradouro") & " " & dtCepValidador.Rows(0)("logradouro")))
                    _bairro = UCase(RemoveAcentos(dtCepValidador.Rows(0)("bairro")))
                    _cidade = UCase(RemoveAcentos(dtCepValidador.Rows(0)("cidade")))
                    _estado = UCase(RemoveAcentos(nomeTabela))
                    Return True
                Else

                    ' A known prefix with no matching full CEP ends here; the web page is only
                    ' tried when the prefix itself is absent.
                    Return False
                End If

            Else
                ' The page answers with a JSON array whose first element is read; these values are
                ' stored as received, without the accent removal and upper-casing of the MySQL
                ' path, and Cep is rewritten without its hyphen.
                Dim request As HttpWebRequest = DirectCast(WebRequest.Create("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwMapDeliveryPhp/clientes.php?cep=" & _cep & "&acao=CONSULTA CEP"), HttpWebRequest)
                request.ContentType = "application/json; charset=utf-8"
                request.Accept = "application/json, text/javascript, */*"
                request.Method = "POST"

                Dim webResponse As WebResponse = request.GetResponse()

                Dim webStream As Stream = webResponse.GetResponseStream()
                Dim json As String = ""
                Using reader__1 = New StreamReader(webStream)
                    While Not reader__1.EndOfStream
                        json += reader__1.ReadLine()
                    End While
                End Using

                Dim dynamicObject = JsonConvert.DeserializeObject(json)
                If dynamicObject(0)("retorno") = "success" Then
                    _cep = Replace(dynamicObject(0)("cep"), "-", "")
                    _endereco = dynamicObject(0)("logradouro")
                    _bairro = dynamicObject(0)("bairro")
                    _cidade = dynamicObject(0)("cidade")
                    _estado = dynamicObject(0)("estado")
                    Return True

                Else
                    _ocorrencia = dynamicObject(0)("msgerror")
                    Return False
                End If
            End If

        Catch ex As Exception
            _ocorrencia = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Rebuilds TempImg\Ecommerce, writes the XML there, downloads the product images beside it and
    ''' zips the whole folder into a file in that same folder. Errors close the writer and are
    ''' rethrown as a new Exception carrying only the message.
    ''' </summary>
    Public Function ExportaProdutoEcommerce(ByVal produto As Boolean, ByVal pagamento As Boolean) As Boolean

        Dim writer As XmlTextWriter = Nothing
        Try
            ' Emptying the folder first keeps files of earlier exports out of the zip, because the
            ' whole folder is zipped.
            If IO.Directory.Exists(Application.StartupPath & "\TempImg\Ecommerce") Then
                IO.Directory.Delete(Application.StartupPath & "\TempImg\Ecommerce", True)
            End If

            If Not IO.Directory.Exists(Application.StartupPath & "\TempImg\Ecommerce") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg\Ecommerce")
            End If

            Dim Tela As String = ""
            Dim CodFilha As String = ""
            Dim CodPai As String = ""
            Dim caminhoImgGt As New List(Of cls_utilitarios_listagem)

            Dim zip As New ZipFile
            Dim dt As New DataTable
            Dim dt2 As New DataTable
            Dim valortebela As Decimal = 0

            ' Day, month, year, hour, minute and second are joined unpadded, followed by the store
            ' id, NumeroCaixa and CodigoUsuarioAbertura; without padding different moments can
            ' share digits, e.g. day 1 month 12 and day 11 month 2 both start "112".
            _nomeArquivoRetorno = Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & _idLojaCadastro & NumeroCaixa & CodigoUsuarioAbertura
            Dim nomeArquivoComCaminho As String = Application.StartupPath & "\TempImg\Ecommerce\" & _nomeArquivoRetorno & ".xml"
            Dim nomeArquivoZip As String = Application.StartupPath & "\TempImg\Ecommerce\" & _nomeArquivoRetorno & ".zip"

            writer = New XmlTextWriter(nomeArquivoComCaminho, System.Text.Encoding.UTF8)
            ' Passing True writes standalone="yes" in the XML declaration.
            writer.WriteStartDocument(True)
            writer.Formatting = System.Xml.Formatting.Indented
            writer.Indentation = 2

            writer.WriteStartElement("exportacao")

            ' Each table below becomes a wrapper element holding one element per row, named after
            ' the table, with one child per column named after the column.
            If produto Then

                writer.WriteStartElement("produtos")
                ' Only products of this store not marked excluded and flagged loja_virtual=1 are
                ' exported.
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and loja_virtual=1")
                For r As Int32 = 0 To dt.Rows.Count - 1

                    ' The image names are gathered here and downloaded only after the XML is
                    ' closed.
                    If dt.Rows(r)("caminho_img") <> "" Then
                        caminhoImgGt.Add(New cls_utilitarios_listagem(dt.Rows(r)("caminho_img")))
                    End If

                    writer.WriteStartElement("gw_produto")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        ' DataType.Name is the .NET type name, e.g. "Double" or "DateTime"; that
                        ' name picks the formatter, and any other type is written as the raw
                        ' value.
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then


                            ' The sale price is replaced by a price from the named e-commerce
                            ' price table when that table exists for the store; other Double
                            ' columns and products with no table keep the plain formatted value.
                            If dt.Columns(y).ToString = "valor_venda" And dt.Rows(r)("tabela_preco_ecommerce") <> "" Then

                                dt2 = RealizaConecaoMysqlDataTable("select * from gw_produto_tabela where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & EscapaSql(Convert.ToString(dt.Rows(r)("tabela_preco_ecommerce"))) & "'")
                                If dt2.Rows.Count > 0 Then

                                    ' "ACRESCIMO" adds and any other value subtracts; fator "%"
                                    ' takes the amount from CalculaPorcentagemValorReal(price,
                                    ' valor), while any other fator uses valor as a fixed amount,
                                    ' e.g. price 20 with fixed valor 2 gives 22 or 18.
                                    If dt2.Rows(0)("acrescimo_desconto") = "ACRESCIMO" Then
                                        If dt2.Rows(0)("fator") = "%" Then
                                            Tela = Decimal.Add(CalculaPorcentagemValorReal(dt.Rows(r)(dt.Columns(y).ToString), dt2.Rows(0)("valor")), CDec(dt.Rows(r)(dt.Columns(y).ToString)))
                                        Else
                                            Tela = Decimal.Add(CDec(dt2.Rows(0)("valor")), CDec(dt.Rows(r)(dt.Columns(y).ToString)))
                                        End If
                                    Else
                                        If dt2.Rows(0)("fator") = "%" Then
                                            Tela = Decimal.Subtract(CDec(dt.Rows(r)(dt.Columns(y).ToString)), CalculaPorcentagemValorReal(CDec(dt.Rows(r)(dt.Columns(y).ToString)), dt2.Rows(0)("valor")))
                                        Else
                                            Tela = Decimal.Subtract(CDec(dt.Rows(r)(dt.Columns(y).ToString)), CDec(dt2.Rows(0)("valor")))
                                        End If
                                    End If

                                    Tela = FormataMoedaMysql(Tela)
                                Else
                                    Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                                End If

                            Else
                                Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                            End If

                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        ' The element name is the column name, so the XML follows whatever columns
                        ' the table has.
                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()


                ' Additions, sizes and pizza subgroups, doughs, crusts and extras are exported
                ' whole for the store (excluded rows left out), using the same type-based
                ' formatting as products.
                writer.WriteStartElement("adicionais_inteiro")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_adicionais_ecommerce where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_adicionais_ecommerce")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement("tamanho_inteiro")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_mult where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_mult")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement("pizza_subgrupo")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_pizza_subgrupo where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_pizza_subgrupo")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement("pizza_massa")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_pizza_massa where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_pizza_massa")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement("pizza_borda")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_pizza_borda where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_pizza_borda")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                writer.WriteStartElement("pizza_adicionais")
                dt = RealizaConecaoMysqlDataTable("select * from gw_produto_pizza_adicionais where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_produto_pizza_adicionais")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()

                ' The gw_grupo rows go under a wrapper also named pizza_adicionais, so the
                ' document has two sibling sections of that name, told apart by their child
                ' element names.
                writer.WriteStartElement("pizza_adicionais")
                dt = RealizaConecaoMysqlDataTable("select * from gw_grupo where excluido=0 and idloja='" & _idLojaCadastro & "'")
                For r As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_grupo")

                    For y As Int32 = 0 To dt.Columns.Count - 1
                        Dim CampoTipo As String = dt.Columns(y).DataType.Name

                        If CampoTipo = "Double" Then
                            Tela = FormataMoedaMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "DateTime" Then
                            Tela = FormataDataHoraMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        ElseIf CampoTipo = "Date" Then
                            Tela = FormataDataMysql(dt.Rows(r)(dt.Columns(y).ToString))
                        Else
                            Tela = dt.Rows(r)(dt.Columns(y).ToString)
                        End If

                        createNode(dt.Columns(y).ToString, Tela, writer)
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End If

            ' Only payment forms with portal=1, with six fixed fields: tipo is written as especie,
            ' and each row carries the current date-time and the company's trade and legal names.
            If pagamento Then
                writer.WriteStartElement("pagamentos")
                dt = RealizaConecaoMysqlDataTable("select * from gw_formas_recebimento where excluido=0 and idloja='" & _idLojaCadastro & "' and portal=1")
                For k As Int32 = 0 To dt.Rows.Count - 1
                    writer.WriteStartElement("gw_mobile_forma_pagamento")

                    createNode("idloja", dt.Rows(k)("idloja"), writer)
                    createNode("descricao", dt.Rows(k)("descricao"), writer)
                    createNode("especie", dt.Rows(k)("tipo"), writer)
                    createNode("datahora", ObterDataHoraPadraoMysql(), writer)
                    createNode("fantasia", NomeFantasia, writer)
                    createNode("razao", RazaoSocial, writer)
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End If

            ' Closing the root and the writer flushes the file to disk before the zip reads the
            ' folder.
            writer.WriteEndElement()
            writer.WriteEndDocument()
            writer.Close()

            ' A name already present in the folder, e.g. an image shared by two products, is
            ' downloaded once.
            For h As Int32 = 0 To caminhoImgGt.Count - 1
                If Not IO.File.Exists(Application.StartupPath & "\TempImg\Ecommerce\" & caminhoImgGt(h).NomeArquivo) Then
                    BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/produtos/" & caminhoImgGt(h).NomeArquivo, "\" & caminhoImgGt(h).NomeArquivo, Application.StartupPath & "\TempImg\Ecommerce")
                End If
            Next

            ' The extensions are added only after every step succeeded; after an exception
            ' NomeArquivoRetorno keeps the bare base name.
            _nomeArquivoXml = _nomeArquivoRetorno & ".xml"
            _nomeArquivoRetorno = _nomeArquivoRetorno & ".zip"
            ' The folder is added before the zip file exists in it, and the zip is then saved into
            ' that folder.
            zip.AddDirectory(Application.StartupPath & "\TempImg\Ecommerce")
            zip.Save(Application.StartupPath & "\TempImg\Ecommerce\" & _nomeArquivoRetorno)

            Return True
        Catch ex As Exception
            ' Closing here frees the XML file even when the failure came after the normal Close.
            If writer IsNot Nothing Then writer.Close()
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Logs one export: modulo becomes "PRODUTOS", "FORMA PAGAMENTO", "PRODUTOS / FORMA PAGAMENTO"
    ''' for both, or "" for neither, stored with the operator, the company names and the current
    ''' date and date-time.
    ''' </summary>
    Public Function GravaExportacaoEcommerce(ByVal produto As Boolean, ByVal pagamento As Boolean) As Boolean

        Try

            Dim modulo As String = ""

            If produto Then
                modulo = "PRODUTOS"
            End If

            If pagamento Then
                If modulo <> "" Then
                    modulo = modulo & " / FORMA PAGAMENTO"
                Else
                    modulo = "FORMA PAGAMENTO"
                End If
            End If

            RealizaConecaoMysqlDataTable("insert into gw_mobile_exportacao (idloja,codigo_operador,nome_operador,data_base,datahora,fantasia,razao,modulos) values ('" & _idLojaCadastro & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataAtualPadraoMysql() & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(NomeFantasia) & "','" & EscapaSql(RazaoSocial) & "','" & modulo & "')")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' All export records of the store, newest first by id; errors are rethrown with only their
    ''' message.
    ''' </summary>
    Public Function CarregaListagemExportacao() As DataTable

        Try

            Return RealizaConecaoMysqlDataTable("select * from gw_mobile_exportacao where idloja='" & _idLojaCadastro & "' order by id desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
