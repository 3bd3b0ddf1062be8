' Helpers for a store system. One part sums financial entries over a date range, with store,
' sector and chart-of-account filters. Two number generators each insert a row, read back the
' newest id for this store and register, and then prune the older rows. A Google Maps HTML page is
' assembled as a string, piece by piece, from functions that must be concatenated in a fixed
' order. XML replies from HTTP pages are read for single values. Database calls share the module's
' Sql string and the readers RsTabela2 and RsTabela3, so each reader is closed before the next
' query reuses it.
Imports System.Xml
Imports MySql.Data.MySqlClient
Imports System.Resources
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Security.Principal
Imports NFe.Classes
Imports NFe.Utils
Imports System.Drawing.Printing
Partial Module mdlfuncoesgerais




    ''' <summary>
    ''' Returns the sum of liquido for non-deleted entries of one store and financial sector in an
    ''' inclusive date range, or 0 when nothing matches. Plan levels narrow the filter only
    ''' cumulatively. With Plano1="A", Plano2="" and Plano3="C", only plano1='A' is applied, and
    ''' Plano3 is ignored because Plano2 is empty.
    ''' </summary>
    Function ObterValorContasPeriodo(ByVal IdLojaConsulta, ByVal DataInicial, ByVal DataFinal, ByVal Plano1, ByVal Plano2, ByVal Plano3, ByVal Plano4, ByVal SetorFinanceiro, ByVal ContasPagas, Optional ByVal DataBaseProcura = "")
        On Error GoTo trata
        Dim ValorReturn As Double
        Dim validaconta As String

        ' The chosen value becomes a column name and is placed in the SQL unquoted. The mapping
        ' guarantees that only these three known columns reach the query. Empty or unknown input
        ' falls back to the compensation date.
        Select Case DataBaseProcura
            Case "Compensacao"
                DataBaseProcura = "data_compesado"
            Case "Vencimento"
                DataBaseProcura = "data_vencimento"
            Case "Emissao"
                DataBaseProcura = "data_emissao"
            Case Else
                DataBaseProcura = "data_compesado"
        End Select


        ValorReturn = 0

        ' An empty ContasPagas means no filter on the compensado flag at all, so settled and open
        ' entries are both summed.
        If ContasPagas = "" Then
            validaconta = ""
        Else
            validaconta = " and compensado='" & TextoSql(ContasPagas) & "'"
        End If

        ' The four branches go from most to least specific, so only the deepest filled prefix of
        ' plan levels is used. Plano4 counts only when Plano1 through Plano3 are all filled.
        If Plano1 <> "" And Plano2 <> "" And Plano3 <> "" And Plano4 <> "" Then
            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & TextoSql(IdLojaConsulta) & "'" & validaconta & " and setor_financeiro='" & TextoSql(SetorFinanceiro) & "' and plano1='" & TextoSql(Plano1) & "' and plano2='" & TextoSql(Plano2) & "' and plano3='" & TextoSql(Plano3) & "' and plano4='" & TextoSql(Plano4) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
        ElseIf Plano1 <> "" And Plano2 <> "" And Plano3 <> "" Then
            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & TextoSql(IdLojaConsulta) & "'" & validaconta & " and setor_financeiro='" & TextoSql(SetorFinanceiro) & "' and plano1='" & TextoSql(Plano1) & "' and plano2='" & TextoSql(Plano2) & "' and plano3='" & TextoSql(Plano3) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
        ElseIf Plano1 <> "" And Plano2 <> "" Then
            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & TextoSql(IdLojaConsulta) & "'" & validaconta & " and setor_financeiro='" & TextoSql(SetorFinanceiro) & "' and plano1='" & TextoSql(Plano1) & "' and plano2='" & TextoSql(Plano2) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
        Else
            If Plano1 <> "" Then
                Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & TextoSql(IdLojaConsulta) & "'" & validaconta & " and setor_financeiro='" & TextoSql(SetorFinanceiro) & "' and plano1='" & TextoSql(Plano1) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
            Else
                Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & TextoSql(IdLojaConsulta) & "'" & validaconta & " and setor_financeiro='" & TextoSql(SetorFinanceiro) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
            End If

        End If

        RealizaConecaoMysql3(Sql)
        ' SUM over zero matching rows still yields one row whose value is NULL, so the DBNull
        ' check is what turns "no entries" into 0.
        If RsTabela3.HasRows = True Then
            RsTabela3.Read()
            If Not IsDBNull(RsTabela3!liquido) Then
                ValorReturn = RsTabela3!liquido
            Else
                ValorReturn = 0
            End If
        Else
            ValorReturn = 0
        End If
        ' The shared reader must be closed before any other caller issues a query through
        ' RealizaConecaoMysql3.
        RsTabela3.Close()

        Return ValorReturn
' Any error is logged, the reader is closed and the error is raised to the caller.
trata:
        ' The number and description are copied first so that the original values are the ones
        ' re-raised after the logging call.
        Dim ErroNumero As Integer = Err.Number
        Dim ErroDescricao As String = Err.Description
        GravaErroGeral(ErroNumero, ErroDescricao)
        If RsTabela3 IsNot Nothing AndAlso Not RsTabela3.IsClosed Then RsTabela3.Close()
        Err.Raise(ErroNumero, , ErroDescricao)
        Return 0
    End Function

    ''' <summary>
    ''' Inserts a row for the current store and register, reads back the highest id for that pair,
    ''' and deletes that pair's older rows. The id is returned as text. Callers must check for the
    ''' literal "Erro ao gerar o id", which is returned both when no row is found and when any error
    ''' occurs.
    ''' </summary>
    Function GeraNumeroMarkup()
        On Error GoTo trata
        Dim ConsultaMarkup As String
        Sql = "insert into gw_markup_numero (idloja,numero_caixa) values ('" & Idloja & "','" & NumeroCaixa & "')"
        RealizaConecaoMysql2(Sql)
        RsTabela2.Close()

        ' Reading the newest id for this store and register picks up the row just inserted.
        ' Ordering by id descending with a limit of one returns a single row.
        Sql = "select id from gw_markup_numero where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1"
        RealizaConecaoMysql2(Sql)
        If RsTabela2.HasRows = True Then
            RsTabela2.Read()
            ConsultaMarkup = RsTabela2!id
            RsTabela2.Close()
            ' Pruning leaves only the newest row per store and register, so the table stays small
            ' while ids keep increasing.
            Sql = "delete from gw_markup_numero where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and id<'" & ConsultaMarkup & "'"
            RealizaConecaoMysql2(Sql)
            Return ConsultaMarkup
        Else
            Return "Erro ao gerar o id"
        End If

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
        Return "Erro ao gerar o id"
    End Function

    ''' <summary>
    ''' Starts the map page: the doctype, the head, a style block and the Maps JavaScript API script
    ''' tag. The head is left open, so the script pieces that follow land inside it and
    ''' GoogleFinalizaPagina closes it.
    ''' </summary>
    Function GoogleCabecalho()
        On Error GoTo trata
        Dim Cabecalho As String

        Cabecalho = "<!DOCTYPE html>" & vbCrLf
        Cabecalho = Cabecalho & "<html>" & vbCrLf
        Cabecalho = Cabecalho & "<head>" & vbCrLf
        Cabecalho = Cabecalho & "<meta name=""viewport"" content=""initial-scale=1.0, user-scalable=no"">" & vbCrLf
        Cabecalho = Cabecalho & "<meta charset=""utf-8"">" & vbCrLf
        Cabecalho = Cabecalho & "<title></title>" & vbCrLf
        Cabecalho = Cabecalho & "<style>" & vbCrLf
        ' The map div has no size of its own. Stretching html, body and map-canvas to 100% height
        ' is what gives the map a visible area.
        Cabecalho = Cabecalho & "html, body, #map-canvas {" & vbCrLf
        Cabecalho = Cabecalho & "height: 100%;" & vbCrLf
        Cabecalho = Cabecalho & "margin: 0px;" & vbCrLf
        Cabecalho = Cabecalho & "padding: 0px" & vbCrLf
        Cabecalho = Cabecalho & "}" & vbCrLf
        Cabecalho = Cabecalho & "</style>" & vbCrLf
        Cabecalho = Cabecalho & "<script src=""http://maps.googleapis.com/maps/api/js?sensor=false""></script>" & vbCrLf

        Return Cabecalho

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function

    ''' <summary>
    ''' Builds a script block with global geocoder and map variables. The initialize function
    ''' centers the map on the company coordinates at the given zoom. The codeAddress function
    ''' geocodes the text in the address input. It is meant for a page finished with
    ''' GoogleFinalizaPagina(True, ...), which supplies the address and cliente inputs that the
    ''' script reads and writes.
    ''' </summary>
    Function GoogleGeocodeInicializa(ByVal ZoomMapa As Double)
        On Error GoTo trata
        Dim ScriptFrame As String

        ScriptFrame = "<script>" & vbCrLf
        ScriptFrame = ScriptFrame & "var geocoder;" & vbCrLf
        ScriptFrame = ScriptFrame & "var map;" & vbCrLf
        ScriptFrame = ScriptFrame & "function initialize() {" & vbCrLf
        ScriptFrame = ScriptFrame & "geocoder = new google.maps.Geocoder();" & vbCrLf
        ' The coordinates and the zoom are concatenated as text straight into JavaScript. They
        ' must produce dot-decimal number literals, such as -23.5 rather than -23,5.
        ScriptFrame = ScriptFrame & "var latlng = new google.maps.LatLng(" & LatitudeEmpresa & "," & LogitudeEmpresa & ");" & vbCrLf
        ScriptFrame = ScriptFrame & "var mapOptions = {" & vbCrLf
        ScriptFrame = ScriptFrame & "zoom: " & ZoomMapa & "," & vbCrLf
        ScriptFrame = ScriptFrame & "center: latlng" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ScriptFrame = ScriptFrame & "map = new google.maps.Map(document.getElementById('map-canvas'), mapOptions);" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ScriptFrame = ScriptFrame & "function codeAddress() {" & vbCrLf
        ScriptFrame = ScriptFrame & "var address = document.getElementById('address').value;" & vbCrLf
        ScriptFrame = ScriptFrame & "geocoder.geocode( { 'address': address}, function(results, status) {" & vbCrLf
        ScriptFrame = ScriptFrame & "if (status == google.maps.GeocoderStatus.OK) {" & vbCrLf
        ' The first geocoder result is written into the cliente input, which gives the page a
        ' readable copy of the found location. The map is then recentered on it and a marker is
        ' placed there.
        ScriptFrame = ScriptFrame & "document.getElementById('cliente').value=results[0].geometry.location;" & vbCrLf
        ScriptFrame = ScriptFrame & "map.setCenter(results[0].geometry.location);" & vbCrLf
        ScriptFrame = ScriptFrame & "var marker = new google.maps.Marker({" & vbCrLf
        ScriptFrame = ScriptFrame & "map: map," & vbCrLf
        ScriptFrame = ScriptFrame & "position: results[0].geometry.location" & vbCrLf
        ScriptFrame = ScriptFrame & "});" & vbCrLf
        ScriptFrame = ScriptFrame & "} else {" & vbCrLf
        ScriptFrame = ScriptFrame & "alert('Geocode was not successful for the following reason: ' + status);" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ScriptFrame = ScriptFrame & "});" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ' Registering initialize on window load ensures the map div exists before the map is
        ' created.
        ScriptFrame = ScriptFrame & "google.maps.event.addDomListener(window, 'load', initialize);" & vbCrLf
        ScriptFrame = ScriptFrame & "</script>" & vbCrLf

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function

    ''' <summary>
    ''' Opens a script block for a multi-marker map. Its initialize function calls setMarkers with
    ''' the global beaches array. The block stays open. The expected order is: this function,
    ''' GoogleInicializaVariavelMarcas, one GoogleIncluiMarcasMapa call per marker,
    ''' GoogleFinalizaVariavelMarcas, then GoogleIncluiFuncaoMarcas, which closes the script.
    ''' </summary>
    Function GoogleInicializaFuncaoEmpresa(ByVal ZoomMapa As Double)
        On Error GoTo trata
        Dim ScriptFrame As String

        ScriptFrame = "<script>" & vbCrLf
        ScriptFrame = ScriptFrame & "function initialize() {" & vbCrLf
        ScriptFrame = ScriptFrame & "var mapOptions = {" & vbCrLf
        ScriptFrame = ScriptFrame & "zoom: " & ZoomMapa & "," & vbCrLf
        ScriptFrame = ScriptFrame & "center: new google.maps.LatLng(" & LatitudeEmpresa & "," & LogitudeEmpresa & ")" & vbCrLf
        ScriptFrame = ScriptFrame & "};" & vbCrLf
        ScriptFrame = ScriptFrame & "var map = new google.maps.Map(document.getElementById('map-canvas')," & vbCrLf
        ScriptFrame = ScriptFrame & "mapOptions);" & vbCrLf
        ScriptFrame = ScriptFrame & "setMarkers(map, beaches);" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ''' <summary>
    ''' Opens the JavaScript array literal that holds the marker entries.
    ''' </summary>
    Function GoogleInicializaVariavelMarcas()
        On Error GoTo trata
        Dim ScriptFrame As String
        ScriptFrame = "var beaches = [" & vbCrLf

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ''' <summary>
    ''' Closes the marker array. No semicolon is needed, because the next piece starts with a
    ''' function declaration on a new line.
    ''' </summary>
    Function GoogleFinalizaVariavelMarcas()
        On Error GoTo trata
        Dim ScriptFrame As String
        ScriptFrame = "]" & vbCrLf

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ''' <summary>
    ''' Emits one array entry as [title, latitude, longitude, order]. The comma placement depends on
    ''' the counter starting at 1. Counter 1 gives "['Loja',-23.5,-46.6,1 ]", and counter 2 gives
    ''' ",['B',-23.6,-46.7,2 ]". The coordinates go in unquoted, so they must already be valid
    ''' JavaScript numbers. The counter later becomes the marker's zIndex.
    ''' </summary>
    Function GoogleIncluiMarcasMapa(ByVal IdentificacaoMarca As String, ByVal LatitudeCliente As String, ByVal LongitudeCliente As String, ByVal ContadorMarcas As Double)
        On Error GoTo trata
        Dim ScriptFrame As String = ""

        If ContadorMarcas = 1 Then
            ScriptFrame = "['" & TextoJavaScript(IdentificacaoMarca) & "'," & LatitudeCliente & "," & LongitudeCliente & "," & ContadorMarcas & " ]" & vbCrLf
        Else
            ScriptFrame = ",['" & TextoJavaScript(IdentificacaoMarca) & "'," & LatitudeCliente & "," & LongitudeCliente & "," & ContadorMarcas & " ]" & vbCrLf
        End If

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ''' <summary>
    ''' Defines setMarkers, which creates one titled marker per array entry, then registers
    ''' initialize for window load and closes the script block.
    ''' </summary>
    Function GoogleIncluiFuncaoMarcas()
        On Error GoTo trata
        Dim ScriptFrame As String

        ScriptFrame = "function setMarkers(map, locations) {" & vbCrLf
        ScriptFrame = ScriptFrame & "var shape = {" & vbCrLf
        ' These corners describe the clickable polygon over the marker icon, in pixels from (1,1)
        ' to (18,20).
        ScriptFrame = ScriptFrame & "coord: [1, 1, 1, 20, 18, 20, 18 , 1]," & vbCrLf
        ScriptFrame = ScriptFrame & "type: 'poly'" & vbCrLf
        ScriptFrame = ScriptFrame & "};" & vbCrLf
        ScriptFrame = ScriptFrame & "for (var i = 0; i < locations.length; i++) {" & vbCrLf
        ScriptFrame = ScriptFrame & "var beach = locations[i];" & vbCrLf
        ' Entry positions 1 and 2 are latitude and longitude. Position 0 becomes the hover title
        ' and position 3 becomes the stacking order.
        ScriptFrame = ScriptFrame & "var myLatLng = new google.maps.LatLng(beach[1], beach[2]);" & vbCrLf
        ScriptFrame = ScriptFrame & "var marker = new google.maps.Marker({" & vbCrLf
        ScriptFrame = ScriptFrame & "position: myLatLng," & vbCrLf
        ScriptFrame = ScriptFrame & "map: map," & vbCrLf
        ScriptFrame = ScriptFrame & "shape: shape," & vbCrLf
        ScriptFrame = ScriptFrame & "title: beach[0]," & vbCrLf
        ScriptFrame = ScriptFrame & "zIndex: beach[3]" & vbCrLf
        ScriptFrame = ScriptFrame & "});" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ScriptFrame = ScriptFrame & "}" & vbCrLf
        ScriptFrame = ScriptFrame & "google.maps.event.addDomListener(window, 'load', initialize);" & vbCrLf
        ScriptFrame = ScriptFrame & "</script>" & vbCrLf

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function
    ''' <summary>
    ''' Closes the head, opens the body and adds the map-canvas div. With CampoBaseTexto set, it
    ''' also adds the address input with its geocode button and the cliente output input. It then
    ''' appends a script that runs codeAddress on load.
    ''' </summary>
    Function GoogleFinalizaPagina(Optional ByVal CampoBaseTexto As Boolean = False, Optional ByVal EnderecoCliente As String = "", Optional ByVal IniciarBody As Boolean = False)
        On Error GoTo trata
        Dim ScriptFrame As String

        ScriptFrame = "</head>" & vbCrLf
        If IniciarBody = True Then
            ScriptFrame = ScriptFrame + "<body>" & vbCrLf
        Else
            ScriptFrame = ScriptFrame + "<body>" & vbCrLf
        End If
        If CampoBaseTexto = True Then
            ScriptFrame = ScriptFrame & "<div id=""panel"">" & vbCrLf
            ' HtmlEncode keeps quotes or angle brackets in the address from breaking out of the
            ' value attribute.
            ScriptFrame = ScriptFrame & "<input id=""address"" type=""textbox"" value=""" & System.Net.WebUtility.HtmlEncode(EnderecoCliente) & """>" & vbCrLf
            ScriptFrame = ScriptFrame & "<input type=""button"" id=""geocode"" value=""Geocode"" onclick=""codeAddress()"">" & vbCrLf
            ScriptFrame = ScriptFrame & "</div>" & vbCrLf
            ScriptFrame = ScriptFrame & "<div id=""panel2"">" & vbCrLf
            ScriptFrame = ScriptFrame & "<input id=""cliente"" type=""textbox"">" & vbCrLf
            ScriptFrame = ScriptFrame & "</div>" & vbCrLf
        End If

        ScriptFrame = ScriptFrame & "<div id=""map-canvas""></div>" & vbCrLf
        ScriptFrame = ScriptFrame & "</body>" & vbCrLf
        ScriptFrame = ScriptFrame & "</html>"

        If CampoBaseTexto = True Then
            ' The load listener added in the head was registered earlier, so initialize creates
            ' the geocoder and map before this handler calls codeAddress.
            ScriptFrame = ScriptFrame & vbCrLf & "<script>" & vbCrLf
            ScriptFrame = ScriptFrame & "window.onload = function(){" & vbCrLf
            ScriptFrame = ScriptFrame & "codeAddress();" & vbCrLf
            ScriptFrame = ScriptFrame & "};" & vbCrLf
            ScriptFrame = ScriptFrame & "</script>"
        End If

        Return ScriptFrame

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function

    ''' <summary>
    ''' This asks the store server's localizacaomaps.php for the location and returns "lat,lng" from
    ''' the first lat and lng elements. It returns "ERROR" for a missing status, a status other than
    ''' OK, or any load or parse failure. EnderecoProcura is URL-encoded into the query string.
    ''' </summary>
    Function GoogleObtermLatitudeLongitude(ByVal EnderecoProcura As String)
        On Error GoTo trata
        Dim ConsultaExecutada As XmlDocument
        Dim DadosStatus As XmlNodeList
        Dim ValorLatitude As XmlNodeList
        Dim ValorLogitude As XmlNodeList
        Dim LinkGoogle As String
        ' The request goes to a page on the database server at the configured port. If() turns a
        ' Nothing address into an empty query value before escaping.
        LinkGoogle = "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/localizacaomaps.php?endereco=" & Uri.EscapeDataString(If(EnderecoProcura, ""))
        ConsultaExecutada = New XmlDocument
        ' With no resolver set, external resources referenced inside the returned XML, such as
        ' DTDs, are not fetched.
        ConsultaExecutada.XmlResolver = Nothing
        ConsultaExecutada.Load(LinkGoogle)
        DadosStatus = ConsultaExecutada.GetElementsByTagName("status")
        If DadosStatus.Count > 0 Then
            If DadosStatus.Item(0).InnerText = "OK" Then
                ValorLatitude = ConsultaExecutada.GetElementsByTagName("lat")
                ValorLogitude = ConsultaExecutada.GetElementsByTagName("lng")
                ' A typical result is "-23.55,-46.63". A reply with status OK but no lat element
                ' makes Item(0) Nothing, which falls into the handler and returns "ERROR".
                Return ValorLatitude.Item(0).InnerText & "," & ValorLogitude.Item(0).InnerText
            Else
                Return "ERROR"
            End If
        Else
            Return "ERROR"
        End If
        Exit Function
trata:
        Return "ERROR"
    End Function
    ''' <summary>
    ''' Loads XML from the given address and returns the text of the first element that belongs to
    ''' the requested sector: resp, licenca or saldo. It returns "ERROR" when that element is absent
    ''' or the load fails. An unrecognized sector falls out of the Select and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function AcionaPaginaPhp(ByVal SetorProcura As String, ByVal CaminhoSite As String) As String
        On Error GoTo trata
        Dim ConsultaExecutada As XmlDocument
        Dim RetornoExecutado As XmlNodeList
        Dim LinkFinal As String = CaminhoSite

        ConsultaExecutada = New XmlDocument
        ConsultaExecutada.XmlResolver = Nothing
        ConsultaExecutada.Load(LinkFinal)

        Select Case SetorProcura
            Case "GERA DANFE NFE"
                RetornoExecutado = ConsultaExecutada.GetElementsByTagName("resp")
                If RetornoExecutado.Count > 0 Then
                    Return RetornoExecutado.Item(0).InnerText
                Else
                    Return "ERROR"
                End If
            Case "AUTENTICA LICENCA"
                RetornoExecutado = ConsultaExecutada.GetElementsByTagName("licenca")
                If RetornoExecutado.Count > 0 Then
                    Return RetornoExecutado.Item(0).InnerText
                Else
                    Return "ERROR"
                End If
            Case "SALDO EMAIL"
                RetornoExecutado = ConsultaExecutada.GetElementsByTagName("saldo")
                If RetornoExecutado.Count > 0 Then
                    Return RetornoExecutado.Item(0).InnerText
                Else
                    Return "ERROR"
                End If
            Case Else
        End Select


        Exit Function
trata:
        Return "ERROR"
    End Function



    ''' <summary>
    ''' Returns True only when an active unit with this name exists for the current store and its
    ''' tipo_qtd is "1". A missing unit gives False, and so does an error, which leaves the Boolean
    ''' default.
    ''' </summary>
    Function VerificaUnidadeProdutoFracao(ByVal UnidadeProduto As String) As Boolean
        On Error GoTo trata
        Sql = "select tipo_qtd from gw_estoque_unidade where excluido=0 and idloja='" & TextoSql(Idloja) & "' and unidade='" & TextoSql(UnidadeProduto) & "'"
        RealizaConecaoMysql3(Sql)
        If RsTabela3.HasRows Then
            RsTabela3.Read()
            If RsTabela3!tipo_qtd = "1" Then
                RsTabela3.Close()
                Return True
            Else
                RsTabela3.Close()
                Return False
            End If
        Else
            RsTabela3.Close()
            Return False
        End If

        Exit Function
trata:
        GravaErroGeral(Err.Number, Err.Description)
    End Function

    ''' <summary>
    ''' Uses the same insert, read newest id, prune pattern as GeraNumeroMarkup, here recording the
    ''' opening operator for the register. It returns the id as text. It shows a message and returns
    ''' "ERRO NA GERAÇÃO" when no id is found, and returns "" on an exception.
    ''' </summary>
    Public Function GeraNumeroCupomVenda()
        Try
            Dim dtGeraNUmero As New DataTable
            Dim NumeroGerado As Integer
            Dim NumeroAleatorioResult As String

            NumeroGerado = NumeroAleatorio.Next(NumeroInicialAleatorio, NumeroFinalAleatorio)

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_numeropedido_central (idloja,codigo_operador,nome_operador,numero_caixa) values ('" & TextoSql(Idloja) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(NumeroCaixa) & "')", 1)
            dtGeraNUmero = RealizaConecaoMysqlDinamicaDataTable("select id from gw_numeropedido_central where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "' order by id desc limit 0,1", 1)
            If dtGeraNUmero.Rows.Count > 0 Then
                NumeroAleatorioResult = dtGeraNUmero.Rows(0).Item("id")
            Else
                NumeroAleatorioResult = "0"
            End If
            ' The text id is compared with 0 numerically, so the "0" set above for an empty result
            ' is caught here.
            If NumeroAleatorioResult <= 0 Then
                MsgBox("Ocorreu um erro na geração do numero de pedido,operação cancelada!", vbCritical, "Cydarel")
                Return "ERRO NA GERAÇÃO"
            End If

            ' Only the newly issued number is kept for this store and register.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_numeropedido_central where numero_caixa='" & NumeroCaixa & "' and id<'" & NumeroAleatorioResult & "' and idloja='" & Idloja & "'", 1)
            Return NumeroAleatorioResult

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Escapes quotes and backslashes for use inside a single-quoted SQL literal. Convert.ToString
    ''' turns Nothing into "". It does nothing for values placed in SQL without quotes.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function

    ''' <summary>
    ''' This escapes text for use inside a single-quoted JavaScript string within a script block.
    ''' </summary>
    Private Function TextoJavaScript(ByVal Valor As String) As String
        ' Backslashes are doubled first so that the backslashes added by the later replacements
        ' are not doubled again. Encoding "<" keeps a value containing "</script>" from ending the
        ' script block.
        Return Convert.ToString(Valor).Replace("\", "\\").Replace("'", "\'").Replace(vbCr, "\r").Replace(vbLf, "\n").Replace("<", "\x3C")
    End Function

    ''' <summary>
    ''' Returns a mask as long as the input, alternating G and W and starting with G. The input
    ''' characters are ignored, so "abcde" gives "GWGWG" and an empty input gives "".
    ''' </summary>
    Public Function SubstituiTecla(ByVal ValorTecla As String)
        Try
            Dim Contar As Double
            Dim LetraTeste As Double = 1
            Dim TeclaRetorno As String = ""
            For Contar = 1 To Len(ValorTecla)
                If LetraTeste = 1 Then
                    TeclaRetorno = TeclaRetorno & "G"
                    LetraTeste = 0
                Else
                    TeclaRetorno = TeclaRetorno & "W"
                    LetraTeste = 1
                End If
            Next
            Return TeclaRetorno
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return ""
        End Try
    End Function


End Module
