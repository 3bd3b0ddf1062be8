' Builds a Google Maps HTML page from string fragments and works with related XML endpoints and
' MySQL tables. For the map, the caller joins the initialize script centred on the company, the
' opening of the beaches array, one entry per marker, the closing bracket, the setMarkers script,
' and then the page end; the two script blocks are only valid JavaScript once joined in that
' order. Other helpers geocode an address or read a licence or balance value from XML served over
' HTTP. The rest save, list, restore and soft-delete DevExpress grid layouts as favourite reports
' and fill DataTables, all through the shared Sql variable and RsTabela, RsTabela2 and RsTabela3
' readers. Errors are logged through GravaErroGeral or turned into "ERROR".
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports NTwain
Imports System.IO
Imports TwainLib
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.Utils
Imports DevExpress.Office.Utils
Imports System.Xml
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPivotGrid
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports MisaLix.WB_MOD_CONFIGURACAO
Imports MisaLix.WB_MOD_GATEWAY
Imports MisaLix.WB_MOD_SAC


Partial Module MdlFuncoesGerais



    ''' <summary>
    ''' Opens the script block and defines initialize, which centres the map on LatitudeEmpresa and
    ''' LogitudeEmpresa and then calls setMarkers with beaches; both names are defined by fragments
    ''' later in the same block. On any error it logs the error and returns Nothing.
    ''' </summary>
    Public Function GoogleInicializaFuncaoEmpresa(ZoomMapa As Double)

        On Error GoTo GoogleInicializaFuncaoEmpresa_Error
        Dim texto = "<script>" & vbNewLine

        texto = texto & "function initialize() {" & vbNewLine
        texto = texto & "var mapOptions = {" & vbNewLine

        texto = texto & "zoom: " & ZoomMapa & "," & vbNewLine

        texto = texto & "center: new google.maps.LatLng(" & LatitudeEmpresa & "," & LogitudeEmpresa & ")" & vbNewLine

        texto = texto & "};" & vbNewLine

        texto = texto & "var map = new google.maps.Map(document.getElementById('map-canvas')," & vbNewLine
        texto = texto & "mapOptions);" & vbNewLine

        ' beaches is only read when initialize runs on the window load event, after the array
        ' fragments have assigned it.
        texto = texto & "setMarkers(map, beaches);" & vbNewLine
        texto = texto & "}" & vbNewLine

        Return texto

GoogleInicializaFuncaoEmpresa_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function

    ''' <summary>
    ''' Starts the array literal that GoogleIncluiMarcasMapa entries fill and
    ''' GoogleFinalizaVariavelMarcas closes.
    ''' </summary>
    Public Function GoogleInicializaVariavelMarcas()

        On Error GoTo GoogleInicializaVariavelMarcas_Error
        Dim texto = "var beaches = [" & vbNewLine

        Return texto

GoogleInicializaVariavelMarcas_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function


    Public Function GoogleFinalizaVariavelMarcas()

        On Error GoTo GoogleFinalizaVariavelMarcas_Error
        Dim texto = "]" & vbNewLine

        Return texto

GoogleFinalizaVariavelMarcas_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function

    ''' <summary>
    ''' Emits one marker row as [title, lat, lng, counter]; the counter also becomes the marker's
    ''' zIndex. Example: counter 2, "Ana's", "-23.5", "-46.6" gives ,['Ana\'s',-23.5,-46.6,2 ].
    ''' </summary>
    Public Function GoogleIncluiMarcasMapa(IdentificacaoMarca As String, LatitudeCliente As String, LongitudeCliente As String, ContadorMarcas As Double)

        On Error GoTo GoogleIncluiMarcasMapa_Error
        Dim texto As String = ""


        ' Only the row with counter 1 has no leading comma, so callers must number rows from 1 for
        ' the separators to come out right.
        If ContadorMarcas = 1 Then

            texto = "['" & TextoJavaScript(IdentificacaoMarca) & "'," & NumeroJavaScript(LatitudeCliente) & "," & NumeroJavaScript(LongitudeCliente) & "," & NumeroJavaScript(CStr(ContadorMarcas)) & " ]" & vbNewLine

        Else

            texto = "," & "['" & TextoJavaScript(IdentificacaoMarca) & "'," & NumeroJavaScript(LatitudeCliente) & "," & NumeroJavaScript(LongitudeCliente) & "," & NumeroJavaScript(CStr(ContadorMarcas)) & " ]" & vbNewLine
        End If

        Return texto


GoogleIncluiMarcasMapa_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function

    ''' <summary>
    ''' Defines setMarkers, registers initialize on window load and closes the script block opened
    ''' by GoogleInicializaFuncaoEmpresa.
    ''' </summary>
    Public Function GoogleIncluiFuncaoMarcas()

        On Error GoTo GoogleIncluiFuncaoMarcas_Error
        Dim texto = "function setMarkers(map, locations) {" & vbNewLine
        texto = texto & "var shape = {" & vbNewLine
        ' A polygon over a 18 by 20 pixel box, used as the clickable area of each marker.
        texto = texto & "coord: [1, 1, 1, 20, 18, 20, 18 , 1]," & vbNewLine
        texto = texto & "type: 'poly'" & vbNewLine
        texto = texto & "};" & vbNewLine
        texto = texto & "for (var i = 0; i < locations.length; i++) {" & vbNewLine
        texto = texto & "var beach = locations[i];" & vbNewLine
        texto = texto & "var myLatLng = new google.maps.LatLng(beach[1], beach[2]);" & vbNewLine
        texto = texto & "var marker = new google.maps.Marker({" & vbNewLine
        texto = texto & "position: myLatLng," & vbNewLine
        texto = texto & "map: map," & vbNewLine
        texto = texto & "shape: shape," & vbNewLine
        texto = texto & "title: beach[0]," & vbNewLine
        ' Higher counters get a higher zIndex, so later rows draw above earlier ones.
        texto = texto & "zIndex: beach[3]" & vbNewLine
        texto = texto & "});" & vbNewLine
        texto = texto & "}" & vbNewLine
        texto = texto & "}" & vbNewLine

        texto = texto & "google.maps.event.addDomListener(window, 'load', initialize);" & vbNewLine

        texto = texto & "</script>" & vbNewLine

        Return texto


GoogleIncluiFuncaoMarcas_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function

    ''' <summary>
    ''' Closes the head, adds the map-canvas div and ends the document.
    ''' </summary>
    Public Function GoogleFinalizaPagina(Optional CampoBaseTexto As Boolean = False, Optional EnderecoCliente As String = "", Optional IniciarBody As Boolean = False)

        On Error GoTo GoogleFinalizaPagina_Error
        Dim texto = "</head>" & vbNewLine

        If IniciarBody = True Then

            texto = texto & "<body>" & vbNewLine
        Else

            texto = texto & "<body>" & vbNewLine

        End If


        ' The address box is HTML-encoded so quotes or angle brackets in the address cannot end
        ' the value attribute. Its button calls codeAddress(), which the head script must define.
        If CampoBaseTexto = True Then


            texto = texto & "<div id=" & ControlChars.Quote & "panel" & ControlChars.Quote & ">" & vbNewLine
            texto = texto & "<input id=" & ControlChars.Quote & "address" & ControlChars.Quote & " type=" & ControlChars.Quote & "textbox" & ControlChars.Quote & " value=" & ControlChars.Quote & System.Net.WebUtility.HtmlEncode(EnderecoCliente) & ControlChars.Quote & ">" & vbNewLine
            texto = texto & "<input type=" & ControlChars.Quote & "button" & ControlChars.Quote & " id=" & ControlChars.Quote & "geocode" & ControlChars.Quote & " value=" & ControlChars.Quote & "Geocode" & ControlChars.Quote & " onclick=" & ControlChars.Quote & "codeAddress()" & ControlChars.Quote & ">" & vbNewLine
            texto = texto & "</div>" & vbNewLine

            texto = texto & "<div id=" & ControlChars.Quote & "panel2" & ControlChars.Quote & ">" & vbNewLine
            texto = texto & "<input id=" & ControlChars.Quote & "cliente" & ControlChars.Quote & " type=" & ControlChars.Quote & "textbox" & ControlChars.Quote & ">" & vbNewLine
            texto = texto & "</div>" & vbNewLine

        End If

        texto = texto & "<div id=" & ControlChars.Quote & "map-canvas" & ControlChars.Quote & "></div>" & vbNewLine
        texto = texto & "</body>" & vbNewLine

        texto = texto & "</html>"

        ' This script comes after </html> and runs codeAddress when the window loads, so the
        ' address is geocoded without a click.
        If CampoBaseTexto = True Then

            texto = texto & vbNewLine & "<script>" & vbNewLine
            texto = texto & "window.onload = function(){" & vbNewLine
            texto = texto & "codeAddress();" & vbNewLine
            texto = texto & "};" & vbNewLine
            texto = texto & "</script>"
        End If

        Return texto

GoogleFinalizaPagina_Error:

        Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        Exit Function
    End Function

    ''' <summary>
    ''' Returns "lat,lng" from the first lat and lng elements when the first status element reads
    ''' "OK". Example: "-23.5,-46.6". A missing or other status, a failed request, bad XML or a
    ''' missing lat gives "ERROR".
    ''' </summary>
    Public Function GoogleObtermLatitudeLongitude(EnderecoProcura As String)

        On Error GoTo GoogleObtermLatitudeLongitude_Error
        Dim doc As New XmlDocument
        Dim caminho As String
        Dim no As XmlNodeList
        Dim lat As XmlNodeList
        Dim lng As XmlNodeList

        ' EscapeDataString keeps the address inside one query parameter. Example: "Rua A, 10"
        ' becomes Rua%20A%2C%2010.
        caminho = "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/localizacaomaps.php?endereco=" & Uri.EscapeDataString(EnderecoProcura)

        Dim leitor As XmlReader = XmlReader.Create(caminho, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore})
        doc.Load(leitor)
        leitor.Close()

        no = doc.GetElementsByTagName("status")

        If no.Count > 0 Then

            If no.ItemOf(0).InnerText = "OK" Then

                lat = doc.GetElementsByTagName("lat")
                lng = doc.GetElementsByTagName("lng")

                Return lat.ItemOf(0).InnerText & "," & lng.ItemOf(0).InnerText

            Else

                Return "ERROR"
            End If

        Else

            Return "ERROR"

        End If

' The reader is closed here as well, because an error raised after Create would skip the Close
' above.
GoogleObtermLatitudeLongitude_Error:

        If leitor IsNot Nothing Then leitor.Close()
        Return "ERROR"
    End Function

    ''' <summary>
    ''' Loads XML from CaminhoSite and returns the first licenca or saldo element, picked by
    ''' SetorProcura. If the element is missing or loading fails, it returns "ERROR".
    ''' </summary>
    Public Function AcionaPaginaPhp(SetorProcura As String, CaminhoSite As String)

        On Error GoTo AcionaPaginaPhp_Error

        Dim doc As New XmlDocument
        Dim lat As XmlNodeList

        Dim leitor As XmlReader = XmlReader.Create(CaminhoSite, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Ignore})
        doc.Load(leitor)
        leitor.Close()

        Select Case SetorProcura
            Case "AUTENTICA LICENCA"

                lat = doc.GetElementsByTagName("licenca")

                If lat.Count > 0 Then

                    Return lat.ItemOf(0).InnerText

                Else

                    Return "ERROR"
                End If

            Case "SALDO EMAIL"

                lat = doc.GetElementsByTagName("saldo")

                If lat.Count > 0 Then

                    Return lat.ItemOf(0).InnerText

                Else

                    Return "ERROR"
                End If

        End Select

        ' An unrecognised SetorProcura reaches here and returns Nothing, not "ERROR".
        Exit Function

AcionaPaginaPhp_Error:

        Return "ERROR"
    End Function

    ''' <summary>
    ''' Returns data_base of the client's newest movement in the current store as a string, "" when
    ''' there is none, and Nothing after a logged error.
    ''' </summary>
    Public Function ObterDataUltimoPedido(CodigoClientePedido As String)
        Try

            Dim DataVenda As String = ""
            Dim SqlPedido As String

            ' Ordering by id descending with limit 0,1 takes the row inserted last, not the latest
            ' data_base.
            SqlPedido = "select data_base from gw_produto_mov where codigo_cliente='" & ValorSqlSeguro(CodigoClientePedido) & "' and idloja='" & ValorSqlSeguro(Idloja) & "' order by id desc limit 0,1"

            Call RealizaConecaoMysql3(SqlPedido)

            If RsTabela3.HasRows = True Then

                RsTabela3.Read()

                DataVenda = RsTabela3("data_base")

                RsTabela3.Close()

                Return DataVenda

            Else

                RsTabela3.Close()

                Return ""

            End If

        Catch ex As Exception

            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Lists every company by fantasia for a checkable grid; returns Nothing after a logged error.
    ''' </summary>
    Public Function CarregaDadosEmpresaGrid() As DataTable

        Dim arr As ArrayList
        Dim DTb As DataTable


        Try

            DTb = New DataTable
            arr = New ArrayList


            ' Check is a string column seeded with "0", so every row starts unchecked.
            DTb.Columns.Add("Check")
            DTb.Columns.Add("Id", GetType(Integer))
            DTb.Columns.Add("Fantasia")

            Sql = "select * from gw_empresasatende order by fantasia asc"

            Call RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then

                Do While RsTabela.Read

                    DTb.Rows.Add("0", RsTabela("idloja"), RsTabela("fantasia"))


                Loop

            End If

            RsTabela.Close()

            Return DTb

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes a favourite by setting excluido=1 and recording who did it and when. A
    ''' non-numeric id returns False without touching the database. True does not confirm that a row
    ''' matched.
    ''' </summary>
    Public Function DeletaRelatorioFavorito(StrIdFavorito As String) As Boolean
        Try
            If IsNumeric(StrIdFavorito) Then

                Sql = "update gw_relatorio_favorito set excluido=1," & _
                "codigo_operador='" & ValorSqlSeguro(CodigoUsuarioAbertura) & "'," & _
                "nome_operador='" & ValorSqlSeguro(NomeUsuarioAbertura) & "'," & _
                "datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & ValorSqlSeguro(StrIdFavorito) & "'"
                Call RealizaConecaoMysql3(Sql)

                Return True
            Else

                Return False
            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the grid's full layout as text under a title. A matching active favourite for the same
    ''' store, operator, sector and title is hard-deleted first, so saving again replaces it.
    ''' </summary>
    Public Function GravaRelatorioFavorito(StrSetorRelatorio As String, StrTituloRelatorio As String, GridPadrao As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try


            Dim str As System.IO.Stream
            str = New System.IO.MemoryStream

            ' The stream must be rewound to 0 after saving, or ReadToEnd would start at the end
            ' and return "".
            GridPadrao.SaveLayoutToStream(str, OptionsLayoutBase.FullLayout)
            str.Seek(0, System.IO.SeekOrigin.Begin)
            Dim sr As New System.IO.StreamReader(str)


            Dim StrConteudo As String = sr.ReadToEnd()

            Sql = "select id from gw_relatorio_favorito where excluido=0 and idloja='" & ValorSqlSeguro(Idloja) & "' and codigo_operador='" & ValorSqlSeguro(CodigoUsuarioAbertura) & "' and setor_relatorio='" & ValorSqlSeguro(StrSetorRelatorio) & "' and titulo='" & ValorSqlSeguro(StrTituloRelatorio) & "'"
            Call RealizaConecaoMysql3(Sql)

            If RsTabela3.HasRows = True Then
                RsTabela3.Read()

                ' The id is read from RsTabela3 before the delete reuses the same reader helper.
                ' Only the first match is removed.
                Sql = "delete from gw_relatorio_favorito where id='" & ValorSqlSeguro(RsTabela3("id")) & "'"
                Call RealizaConecaoMysql3(Sql)
            Else

            End If

            ' data_base takes the current date and datahora the full timestamp. The layout XML is
            ' escaped like every other value.
            Sql = "Insert into gw_relatorio_favorito" & _
            " (idloja,numero_caixa,datahora,data_base,codigo_operador,nome_operador,setor_relatorio,titulo,conteudo)" & _
            " values ('" & ValorSqlSeguro(Idloja) & "','" & ValorSqlSeguro(NumeroCaixa) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & ValorSqlSeguro(CodigoUsuarioAbertura) & "','" & ValorSqlSeguro(NomeUsuarioAbertura) & "','" & ValorSqlSeguro(StrSetorRelatorio) & "','" & ValorSqlSeguro(StrTituloRelatorio) & "','" & ValorSqlSeguro(StrConteudo) & "')"

            Call RealizaConecaoMysql3(Sql)

            RsTabela3.Close()


            Return True

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reapplies a stored layout to the grid. An unknown id leaves the grid unchanged and still
    ''' returns True.
    ''' </summary>
    Public Function RestauraRelatorioFavorito(IdFavorito As String, GridFavorito As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try

            Dim myByte() As Byte
            Dim myStream As MemoryStream

            Sql = "select conteudo from gw_relatorio_favorito where id='" & ValorSqlSeguro(IdFavorito) & "'"

            Call RealizaConecaoMysql2(Sql)

            If RsTabela2.HasRows = True Then

                RsTabela2.Read()

                ' Set before restoring so that all stored column options are applied, not just the
                ' default subset.
                GridFavorito.OptionsLayout.Columns.StoreAllOptions = True

                ' UTF-8 matches the encoding the StreamReader in GravaRelatorioFavorito read the
                ' layout with.
                myByte = System.Text.Encoding.UTF8.GetBytes(RsTabela2("conteudo"))
                myStream = New MemoryStream(myByte)
                myStream.Seek(0, SeekOrigin.Begin)
                GridFavorito.RestoreLayoutFromStream(myStream)

            End If

            RsTabela2.Close()

            Return True

        Catch ex As Exception

            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists the operator's active favourites for one sector, ordered by title; returns Nothing
    ''' after a logged error.
    ''' </summary>
    Public Function CarregaDadosListaFavoritos(SetorRelatorio As String) As DataTable

        Dim arr As ArrayList
        Dim DTb As DataTable


        Try

            DTb = New DataTable
            arr = New ArrayList


            DTb.Columns.Add("Id", GetType(Integer))
            DTb.Columns.Add("Titulo", GetType(String))
            ' Excluir carries the id a second time as text, the value DeletaRelatorioFavorito
            ' takes.
            DTb.Columns.Add("Excluir", GetType(String))

            Sql = "select * from gw_relatorio_favorito where setor_relatorio='" & ValorSqlSeguro(SetorRelatorio) & "' and codigo_operador='" & ValorSqlSeguro(CodigoUsuarioAbertura) & "' and excluido=0 order by titulo asc"

            Call RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then

                Do While RsTabela.Read

                    DTb.Rows.Add(RsTabela("id"), RsTabela("titulo"), RsTabela("id"))


                Loop

            End If

            RsTabela.Close()

            Return DTb

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Turns Nothing or DBNull into "" and escapes quotes and backslashes through
    ''' MySqlHelper.EscapeString, for values placed inside single-quoted SQL literals. Example:
    ''' O'Brien becomes O\'Brien.
    ''' </summary>
    Private Function ValorSqlSeguro(Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(Valor))
    End Function

    ''' <summary>
    ''' Escapes text for a single-quoted JavaScript literal inside an HTML script block.
    ''' </summary>
    Private Function TextoJavaScript(Valor As String) As String
        If Valor Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder(Valor.Length)
        For Each c As Char In Valor
            Dim codigo As Integer = AscW(c)
            If c = "\"c Then
                sb.Append("\\")
            ElseIf c = "'"c Then
                sb.Append("\'")
            ElseIf c = """"c Then
                sb.Append("\""")
            ElseIf c = "<"c OrElse c = ">"c OrElse c = "&"c OrElse codigo < 32 OrElse codigo = &H2028 OrElse codigo = &H2029 Then
                sb.Append("\u").Append(codigo.ToString("x4"))
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Writes a coordinate as an invariant-culture JavaScript number, or null if it does not parse.
    ''' </summary>
    Private Function NumeroJavaScript(Valor As String) As String
        Dim numero As Double
        ' NumberStyles.Float allows a sign, decimal point and exponent but no thousands separator,
        ' so "-23,5" fails and becomes null, while "-23.5" stays -23.5. "R" keeps enough digits to
        ' round-trip the value.
        If Double.TryParse(Valor, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "null"
    End Function



End Module
