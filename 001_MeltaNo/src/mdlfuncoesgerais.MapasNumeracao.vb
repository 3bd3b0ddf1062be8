' Builds text for a Google Maps HTML page, looks up coordinates and values from XML served over
' HTTP, and issues sequence numbers from MySQL tables. The map helpers are concatenated by the
' caller. Entries from GoogleIncluiMarcasMapa form the body of a JavaScript locations array,
' GoogleIncluiFuncaoMarcas adds the setMarkers function and closes the script, and
' GoogleFinalizaPagina closes the head and writes the body. Both number generators insert a row,
' read back the highest id for the cashier, then delete that cashier's lower ids. Most methods log
' failures through GravaErroGeral and then return Nothing.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Xml
Imports System.IO.StreamReader
Imports System.ComponentModel
Imports ACBrNFe.Classes
Imports MeltaNo.ACBrNFeUtils
Imports MeltaNo.ACBrNFeEventos
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.IO.Path
Imports ACBrFramework
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Partial Module mdlfuncoesgerais
#Region "VARIAVEIS DO MEU BANCO DE DADOS"
#End Region
#Region "CARREGA USUÁRIO DO NFE-CE"
#End Region

#Region "FUNÇÕES DO GOOGLE MAPS"
    ''' <summary>
    ''' Returns one JavaScript array literal, ['title',lat,lng,counter], for the setMarkers loop. A
    ''' counter of 1 marks the first entry and gets no leading comma, so consecutive calls
    ''' concatenate into a valid array body. For example, ("Loja", "-3.7", "-38.5", 2) gives
    ''' ,['Loja',-3.7,-38.5,2 ]. Latitude and longitude are inserted raw, so they must already be
    ''' numeric text with a dot decimal. The counter also becomes the marker's zIndex.
    ''' </summary>
    Public Function GoogleIncluiMarcasMapa(ByVal IdentificacaoMarca As String, ByVal LatitudeCliente As String, ByVal LongitudeCliente As String, ByVal ContadorMarcas As Double)
        Try
            Dim ValorRetorno As String = ""
            ' Backslashes are doubled before apostrophes are escaped, so the backslash added for
            ' an apostrophe is not doubled again. O'Neil becomes O\'Neil. A null title becomes
            ' empty.
            Dim TituloMarca As String = If(IdentificacaoMarca, "").Replace("\", "\\").Replace("'", "\'")
            If ContadorMarcas = 1 Then
                ValorRetorno = "['" & TituloMarca & "'," & LatitudeCliente & "," & LongitudeCliente & "," & ContadorMarcas & " ]" & vbNewLine
            Else
                ValorRetorno = ",['" & TituloMarca & "'," & LatitudeCliente & "," & LongitudeCliente & "," & ContadorMarcas & " ]" & vbNewLine
            End If
            Return ValorRetorno
        Catch Ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the setMarkers(map, locations) JavaScript function, followed by the closing script
    ''' tag. Each locations entry is read as title, latitude, longitude and zIndex at indexes 0 to
    ''' 3, matching the order GoogleIncluiMarcasMapa writes.
    ''' </summary>
    Public Function GoogleIncluiFuncaoMarcas()
        Try
            Dim ValorRetorno As String
            '##inicio da funcao funcaoMarcadores
            ValorRetorno = "function setMarkers(map, locations) {" & vbNewLine
            ValorRetorno = ValorRetorno & "var shape = {" & vbNewLine
            ' This is a Google Maps poly MarkerShape: the corner points (1,1), (1,20), (18,20) and
            ' (18,1) define the clickable area of each marker icon.
            ValorRetorno = ValorRetorno & "coord: [1, 1, 1, 20, 18, 20, 18 , 1]," & vbNewLine
            ValorRetorno = ValorRetorno & "type: 'poly'" & vbNewLine
            ValorRetorno = ValorRetorno & "};" & vbNewLine
            ValorRetorno = ValorRetorno & "for (var i = 0; i < locations.length; i++) {" & vbNewLine
            ValorRetorno = ValorRetorno & "var beach = locations[i];" & vbNewLine
            ValorRetorno = ValorRetorno & "var myLatLng = new google.maps.LatLng(beach[1], beach[2]);" & vbNewLine
            ValorRetorno = ValorRetorno & "var marker = new google.maps.Marker({" & vbNewLine
            ValorRetorno = ValorRetorno & "position: myLatLng," & vbNewLine
            ValorRetorno = ValorRetorno & "map: map," & vbNewLine
            ValorRetorno = ValorRetorno & "shape: shape," & vbNewLine
            ValorRetorno = ValorRetorno & "title: beach[0]," & vbNewLine
            ValorRetorno = ValorRetorno & "zIndex: beach[3]" & vbNewLine
            ValorRetorno = ValorRetorno & "});" & vbNewLine
            ValorRetorno = ValorRetorno & "}" & vbNewLine
            ValorRetorno = ValorRetorno & "}" & vbNewLine
            ' Runs initialize when the window loads, so the page script written before this text
            ' must define a JavaScript initialize function.
            ValorRetorno = ValorRetorno & "google.maps.event.addDomListener(window, 'load', initialize);" & vbNewLine
            ValorRetorno = ValorRetorno & "</script>" & vbNewLine
            '##fim da funcao funcaoMarcadores
            Return ValorRetorno
        Catch Ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Ex)
        End Try
    End Function

    ''' <summary>
    ''' Closes the head, opens the body, optionally writes an address panel, then writes the
    ''' map-canvas div and closes the document.
    ''' </summary>
    Public Function GoogleFinalizaPagina(Optional ByVal CampoBaseTexto As Boolean = False, Optional ByVal EnderecoCliente As String = "", Optional ByVal IniciarBody As Boolean = False)
        Try
            Dim ValorRetorno As String
            ValorRetorno = "</head>" & vbNewLine
            '########################            
            If IniciarBody = True Then
                ValorRetorno = ValorRetorno & "<body>" & vbNewLine
            Else
                ValorRetorno = ValorRetorno & "<body>" & vbNewLine
            End If
            If CampoBaseTexto = True Then
                ValorRetorno = ValorRetorno & "<div id=" & ControlChars.Quote & "panel" & ControlChars.Quote & ">" & vbNewLine
                ' The address is HTML-encoded so that quotes or angle brackets in it cannot end
                ' the value attribute early.
                ValorRetorno = ValorRetorno & "<input id=" & ControlChars.Quote & "address" & ControlChars.Quote & " type=" & ControlChars.Quote & "textbox" & ControlChars.Quote & " value=" & ControlChars.Quote & System.Net.WebUtility.HtmlEncode(EnderecoCliente) & ControlChars.Quote & ">" & vbNewLine
                ValorRetorno = ValorRetorno & "<input type=" & ControlChars.Quote & "button" & ControlChars.Quote & " id=" & ControlChars.Quote & "geocode" & ControlChars.Quote & " value=" & ControlChars.Quote & "Geocode" & ControlChars.Quote & " onclick=" & ControlChars.Quote & "codeAddress()" & ControlChars.Quote & ">" & vbNewLine
                ValorRetorno = ValorRetorno & "</div>" & vbNewLine
                ValorRetorno = ValorRetorno & "<div id=" & ControlChars.Quote & "panel2" & ControlChars.Quote & ">" & vbNewLine
                ValorRetorno = ValorRetorno & "<input id=" & ControlChars.Quote & "cliente" & ControlChars.Quote & " type=" & ControlChars.Quote & "textbox" & ControlChars.Quote & ">" & vbNewLine
                ValorRetorno = ValorRetorno & "</div>" & vbNewLine
            End If
            ValorRetorno = ValorRetorno & "<div id=" & ControlChars.Quote & "map-canvas" & ControlChars.Quote & "></div>" & vbNewLine
            ValorRetorno = ValorRetorno & "</body>" & vbNewLine
            ValorRetorno = ValorRetorno & "</html>"
            ' With the address panel enabled, a script placed after the closing html tag calls
            ' codeAddress on window load. The prefilled address is therefore geocoded at once, so
            ' the page must define codeAddress.
            If CampoBaseTexto = True Then
                ValorRetorno = ValorRetorno & vbNewLine & "<script>" & vbNewLine
                ValorRetorno = ValorRetorno & "window.onload = function(){" & vbNewLine
                ValorRetorno = ValorRetorno & "codeAddress();" & vbNewLine
                ValorRetorno = ValorRetorno & "};" & vbNewLine
                ValorRetorno = ValorRetorno & "</script>"
            End If
            '########################
            Return ValorRetorno
        Catch Ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Ex)
        End Try
    End Function

    ''' <summary>
    ''' Requests the gwfuncoes geocoding endpoint on ServidorBancoGw at PortaWamp and parses the XML
    ''' it returns. When the first status element reads OK, it returns "lat,lng" from the first lat
    ''' and lng elements, for example "-3.73,-38.52". Otherwise it returns "ERROR". On an exception
    ''' it logs and returns Nothing, not "ERROR".
    ''' </summary>
    Public Function GoogleObtermLatitudeLongitude(ByVal EnderecoProcura As String)
        Dim Local As XmlDocument
        Dim ConsultaLatitude, ConsultaLongitude As XmlNodeList
        Try
            Local = New Xml.XmlDocument
            ' With the resolver cleared, external entities referenced inside the returned XML are
            ' not resolved.
            Local.XmlResolver = Nothing
            Dim Caminho As String
            ' The address is percent-encoded, so spaces, commas and accented letters survive in
            ' the query string. A null address is sent empty.
            Caminho = "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/localizacaomaps.php?endereco=" & Uri.EscapeDataString(If(EnderecoProcura, ""))
            Local.Load(Caminho)
            Dim buscaStatus As XmlNodeList = Local.GetElementsByTagName("status")
            If buscaStatus.Count > 0 Then
                If buscaStatus(0).InnerText = "OK" Then
                    ConsultaLatitude = Local.GetElementsByTagName("lat")
                    ConsultaLongitude = Local.GetElementsByTagName("lng")
                    ' If the status is OK but there is no lat or lng element, XmlNodeList returns
                    ' Nothing for index 0. Reading InnerText then throws, and the method falls
                    ' through to the logging catch.
                    Return ConsultaLatitude(0).InnerText & "," & ConsultaLongitude(0).InnerText
                Else
                    Return "ERROR"
                End If
            Else
                Return "ERROR"
            End If
        Catch Ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Ex)
        End Try
    End Function

    'PONTO NODULAR
    Public Function AcionaPaginaPhp(ByVal SetorProcura As String, ByVal CaminhoSite As String)
        ' Loads XML from CaminhoSite and returns the text of the first element chosen by
        ' SetorProcura, or "ERROR" when that element is absent. Load or parse failures also give
        ' "ERROR" and are not logged. A SetorProcura matching neither Case leaves the function
        ' without a return value, so it yields Nothing.
        Try
            'CRIA UMA NOVA INSTANCIA PARA FAZER AS FUNÇÕES LOCAIS
            Dim Local As XmlDocument = New Xml.XmlDocument
            Dim Consulta As XmlNodeList
            Local.XmlResolver = Nothing
            Local.Load(CaminhoSite)

            Select Case SetorProcura
                Case Is = "AUTENTICA LICENCA"
                    Consulta = Local.GetElementsByTagName("licenca")
                    If Consulta.Count > 0 Then
                        Return Consulta(0).InnerText
                    Else
                        Return "ERROR"
                    End If
                Case Is = "SALDO EMAIL"
                    Consulta = Local.GetElementsByTagName("saldo")
                    If Consulta.Count > 0 Then
                        Return Consulta(0).InnerText
                    Else
                        Return "ERROR"
                    End If
            End Select

        Catch ex As Exception
            Return "ERROR"
        End Try
    End Function
    'END PONTO NODULAR
#End Region

    ''' <summary>
    ''' MySqlHelper.EscapeString escapes quotes and backslashes so the value can sit between the
    ''' single quotes every query here puts around it. Null is treated as empty.
    ''' </summary>
    Private Function EscapaValorSql(ByVal Valor As String) As String
        Return MySqlHelper.EscapeString(If(Valor, ""))
    End Function

    ''' <summary>
    ''' Returns True only when the store's non-deleted unit with this name has tipo_qtd equal to
    ''' "1". An unknown unit gives False, and an exception is logged and also gives False.
    ''' </summary>
    Public Function VerificaUnidadeProdutoFracao(ByVal UnidadeProduto As String) As Boolean
        Try
            Sql = String.Concat("select tipo_qtd from gw_estoque_unidade where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and unidade='", EscapaValorSql(UnidadeProduto), "'")
            ' RealizaConecaoMysql3 fills the shared reader RsTabela3. Each branch below closes it
            ' so that the next query using RsTabela3 can open it again.
            Call RealizaConecaoMysql3(Sql)
            'LOCALIZO A UNIDADE
            If RsTabela3.HasRows = True Then
                RsTabela3.Read()
                If RsTabela3("tipo_qtd") = "1" Then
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
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row for the current cashier, then takes the highest id for that cashier as the new
    ''' number. For example, if the cashier holds id 40, the insert adds 41, the select reads 41,
    ''' the delete removes 40, and "41" is returned. No row read back shows a message and returns
    ''' "ERRO NA GERAÇÃO". An exception is logged and returns an empty string.
    ''' </summary>
    Public Function GeraNumeroControleDelivery()
        Try
            Dim TabelaTemp As New DataTable

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_numero_controle (numero_caixa) values ('" & EscapaValorSql(NumeroCaixa) & "')", 1, 30, True)
            TabelaTemp = RealizaConecaoMysqlDinamicaDataTable("select id from gw_numero_controle where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' order by id desc limit 0,1", 1, 30, True)

            Dim VendaFinal As String
            If TabelaTemp.Rows.Count > 0 Then VendaFinal = TabelaTemp.Rows(0)("id") Else VendaFinal = "0"
            ' VendaFinal is a string compared with a number, so VB converts it. The "0" set when
            ' nothing was read takes the error path.
            If VendaFinal <= 0 Then
                MsgBox("Ocorreu um erro na geração do numero de pedido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return "ERRO NA GERAÇÃO"
            Else
                ' Removing the cashier's lower ids keeps only the row just read, so the table
                ' holds one row per cashier after each call.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_numero_controle where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' and id<'" & VendaFinal & "'", 1, 30, True)
                Return VendaFinal
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Follows the same insert, read-back and delete pattern as GeraNumeroControleDelivery, scoped
    ''' by both store and cashier. The inserted row also records the opening operator's code and
    ''' name.
    ''' </summary>
    Public Function GeraNumeroCupomVenda()
        Try
            Dim TabelaTemp As New DataTable
            Dim Numero1 As Integer

            ' Random.Next throws when the final bound is below the initial one. Because this draw
            ' comes before the insert, such a range ends the call in the catch with an empty
            ' result and nothing inserted.
            Numero1 = NumeroAleatorio.Next(NumeroInicialAleatorio, NumeroFinalAleatorio)

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_numeropedido_central (idloja,codigo_operador,nome_operador,numero_caixa) values ('" & EscapaValorSql(Idloja) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & EscapaValorSql(NumeroCaixa) & "')", 1, 30, True)
            TabelaTemp = RealizaConecaoMysqlDinamicaDataTable("select id from gw_numeropedido_central where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' and idloja='" & EscapaValorSql(Idloja) & "' order by id desc limit 0,1", 1, 30, True)

            Dim VendaFinal As String
            If TabelaTemp.Rows.Count > 0 Then VendaFinal = TabelaTemp.Rows(0)("id") Else VendaFinal = "0"
            If VendaFinal <= 0 Then
                MsgBox("Ocorreu um erro na geração do numero de pedido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return "ERRO NA GERAÇÃO"
            Else
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_numeropedido_central where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' and id<'" & VendaFinal & "' and idloja='" & EscapaValorSql(Idloja) & "'", 1, 30, True)
                Return VendaFinal
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Returns a mask of the same length as the input, alternating G and W and starting with G; the
    ''' characters themselves are ignored. For example, "abcde" gives "GWGWG". An empty or null
    ''' input gives an empty string, because Len returns 0 and the loop never runs.
    ''' </summary>
    Public Function SubstituiTecla(ByVal ValorTecla As String)
        Try
            Dim GContador As Double : Dim GValorTecla As String
            Dim ContadorTecla As Double : ContadorTecla = 1
            GValorTecla = ""
            For GContador = 1 To Len(ValorTecla)
                If ContadorTecla = 1 Then
                    GValorTecla = GValorTecla & "G"
                    ContadorTecla = 0
                Else
                    GValorTecla = GValorTecla & "W"
                    ContadorTecla = 1
                End If
            Next
            Return GValorTecla
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return ""
        End Try
    End Function

End Module
