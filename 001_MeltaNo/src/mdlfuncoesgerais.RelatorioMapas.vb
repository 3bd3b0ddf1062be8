' Builds report print previews, totals financial account values, reserves markup numbers and
' produces HTML and JavaScript fragments for a Google Maps page. FormataImpressaoRelatorio sets up
' the module-level print link with a logo, header text, margins and an optional chart image, then
' opens a preview. The chart is drawn later by a header-area handler that reads GraficoRelatorio
' and ImgGrafico, which must be set first. The database functions share module-level Sql text and
' readers filled by RealizaConecaoMysql2 and RealizaConecaoMysql3. The Google functions return
' text pieces that a caller joins into one page: initialize from GoogleInicializaFuncaoEmpresa
' calls setMarkers(map, beaches), so the page also needs the beaches array opened and closed by
' the last two functions.
Imports ACBrFramework.Sintegra
Imports ACBrFramework.NFe
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports GMap.NET
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Reflection
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Prepares the shared link for the component in Objeto and shows a ribbon preview.
    ''' PeriodoRelatorio is added as the last header line. Grafico is a path to an image file drawn
    ''' above the report. GridNomeEmpresa, when given, supplies the company name.
    ''' </summary>
    Public Sub FormataImpressaoRelatorio(ByVal Objeto As Object, ByVal NomeRelatorio As String, Optional ByVal PeriodoRelatorio As String = "", Optional ByVal ModoPaisagem As Boolean = False, _
                                         Optional ByVal Grafico As String = "", Optional GridNomeEmpresa As DevExpress.XtraGrid.Views.Grid.GridView = Nothing)
        Dim printTool As PrintTool
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
        Dim goodHeader As PageHeaderFooter
        Dim caminho As String
        Dim img As System.Drawing.Bitmap
        Dim myCallBack As System.Drawing.Image.GetThumbnailImageAbort
        Dim myThumbnail As System.Drawing.Image
        Dim NomeEmpresa As String


        Try
            ' These values are kept in module fields because the area handlers read them while
            ' CreateDocument runs, not when this sub is called.
            NomeRelatorioImpr = NomeRelatorio
            GraficoRelatorio = Grafico

            link.Component = Objeto
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Landscape = ModoPaisagem
            ModoPaisagemImpressao = ModoPaisagem

            'EVENTO PARA IDENTIFICAR CONTROLE DE PAGINAÇÃO, CABEÇALHOS E RODAPE
            RemoveHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            ' The link is shared between calls, so each handler is removed before it is added
            ' again. This keeps exactly one subscription, so footers and headers are not drawn
            ' twice on the next report.
            RemoveHandler link.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea
            AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            AddHandler link.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea
            caminho = System.Environment.CurrentDirectory
            If System.IO.Directory.Exists(System.Windows.Forms.Application.StartupPath + "\TempImg") = False Then
                Dim NovoDiretorio As String = System.Windows.Forms.Application.StartupPath + "\TempImg"
                System.IO.Directory.CreateDirectory(NovoDiretorio)
            End If
            ' The logo is looked up in three steps: a cached TempImg\<Idloja>.jpg, then a download
            ' from the server into TempImg, then logo_gestor.png in the startup folder. For
            ' example, Idloja "12" uses TempImg\12.jpg once it has been downloaded.
            If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath + "\TempImg\" + Idloja + ".jpg") = False Then
                If BaixaArquivoWeb("http://" + ServidorBancoGw + ":" + PortaWamp + "/gwfuncoes/imagens/logo/" + Idloja + ".jpg", "\" + Idloja + ".jpg", System.Windows.Forms.Application.StartupPath + "\TempImg") = True Then
                    caminho = System.Windows.Forms.Application.StartupPath + "\TempImg\" + Idloja + ".jpg"
                Else
                    caminho = System.Windows.Forms.Application.StartupPath + "\logo_gestor.png"
                End If
            Else
                caminho = System.Windows.Forms.Application.StartupPath + "\TempImg\" + Idloja + ".jpg"
            End If
            ' When the chosen file is missing, no image is added, and the "[Image 0]" placeholder
            ' in the header has nothing to show.
            If System.IO.File.Exists(caminho) Then
                img = New System.Drawing.Bitmap(caminho)
                myCallBack = New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                ' The thumbnail is always 100x35, whatever the source proportions. The source
                ' bitmap is disposed right away so the cached logo file is not held open.
                myThumbnail = img.GetThumbnailImage(100, 35, myCallBack, New System.IntPtr())
                img.Dispose()
                link.Images.Add(myThumbnail)
            End If

            'ADICIONA IMAGEM AO GRAFICO

            RemoveHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
            ' The chart handler was removed above and is attached again only when Grafico names an
            ' existing file. A chart from an earlier call therefore never shows on a report
            ' without one.
            If Not Grafico = "" Then
                If System.IO.File.Exists(Grafico) Then
                    ' Image.FromFile keeps the file locked until it is disposed, so a copy is kept
                    ' and the file is released when the Using block ends.
                    Using ImagemArquivo As Image = Image.FromFile(Grafico)
                        ImgGrafico.Image = New Bitmap(ImagemArquivo)
                    End Using
                    AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                End If
            End If

            If Not IsNothing(GridNomeEmpresa) Then
                NomeEmpresa = ObtemNomeEmpresaRelatorio(GridNomeEmpresa)
            Else
                NomeEmpresa = NomeFantasia
            End If
            ' First header cell: the "[Image 0]" placeholder for the logo in link.Images, then
            ' print time, operator, company and period on separate lines. campo2 and campo3 leave
            ' the centre and right cells empty.
            campo1 = "[Image 0]" + vbCrLf + "Data Impressão: " + CStr(System.DateTime.Now) + System.Environment.NewLine + "Operador: " + NomeUsuarioAbertura + vbCrLf + "Empresa: " + NomeEmpresa + vbCrLf + PeriodoRelatorio
            campo2 = ""
            campo3 = ""

            'SELECIONA HEADER A SER APLICADO NO PAGEBREAK
            goodHeader = TryCast(link.PageHeaderFooter, PageHeaderFooter)
            ' The content list is cleared first, because the shared link would otherwise keep the
            ' entries from earlier reports.
            goodHeader.Header.Content.Clear()
            goodHeader.Header.Content.AddRange(New String() {campo1, campo2, campo3})

            'DEFINE O POSICIONAMENTO DO CABEÇALHO
            goodHeader.Header.LineAlignment = BrickAlignment.Far

            'DEFINE O FONTE A SER UTILIZADO NO CABEÇALHO
            goodHeader.Header.Font = New System.Drawing.Font("Tahoma", 8.25F, FontStyle.Regular)

            'ESPESSURA DAS MARGENS DE IMPRESSAO
            link.Margins.Left = 40
            link.Margins.Right = 40
            ' The larger top margin gives room for the multi-line header block with the logo.
            link.Margins.Top = 120
            link.Margins.Bottom = 40


            ' This must run after the handlers, images and header are set, because the handlers
            ' are called while the document is built.
            link.CreateDocument()

            printTool = New PrintTool(link.PrintingSystemBase)
            printTool.ShowRibbonPreviewDialog()


        Catch ex As Exception
            ' On any error the message is logged and no preview is shown.
            MdlErroGeral.GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Returns Porcentagem percent of ValorBruto. Both arguments are parsed with CDbl using the
    ''' current culture. For example, "10" and "250" give 25. Both branches give the same value.
    ''' When either text does not parse, an empty string is returned, so callers may get a Double or
    ''' "".
    ''' </summary>
    Public Function CalculaPorcentagemValorReal(ByVal ValorBruto As String, ByVal Porcentagem As String, Optional ByVal CalculoServivo As Boolean = False)
        Try
            Dim _ValorCalculou As Double = 0
            Dim _ArredondarNumerosMarkup As Boolean = ArredondarValor
            If CalculoServivo = False Then
                Return ((CDbl(Porcentagem) / 100) * CDbl(ValorBruto))
            Else
                _ValorCalculou = ((CDbl(Porcentagem) / 100) * CDbl(ValorBruto))
                Return (_ValorCalculou)
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Runs only when FormataImpressaoRelatorio attached it for an existing chart file. It draws
    ''' ImgGrafico at 10,10 with a height of 350, and a width of 1020 in landscape or 700 in
    ''' portrait.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        If Not GraficoRelatorio = "" Then

            If link.Landscape = True Then
                e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(1020, 350)))
            Else
                e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(700, 350)))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sums liquido over rows of gw_financeiro_contas that are not deleted. The rows are filtered
    ''' by store, financial sector, an optional compensado value, plan levels and an inclusive date
    ''' range on a chosen date column.
    ''' </summary>
    Public Function ObterValorContasPeriodo(ByVal IdLojaConsulta As Object, ByVal DataInicial As Object, ByVal DataFinal As Object, ByVal Plano1 As Object, ByVal Plano2 As Object,
                                            ByVal Plano3 As Object, ByVal Plano4 As Object, ByVal SetorFinanceiro As Object, ByVal ContasPagas As Object, Optional ByVal DataBaseProcura As Object = "")
        Dim RsTab As MySql.Data.MySqlClient.MySqlDataReader
        Dim ValorLiquido As Double
        Dim _Compensado As String

        Try

            ' Turns the label into a column name. Any other value, including the default "", uses
            ' data_compesado. Because the column always comes from this fixed list, it is put into
            ' the SQL without escaping.
            Select Case DataBaseProcura
                Case "Compensacao"
                    DataBaseProcura = "data_compesado"
                Case "Vencimento"
                    DataBaseProcura = "data_vencimento"
                Case "Emissao"
                    DataBaseProcura = "data_emissao"
                Case Else
                    DataBaseProcura = "data_compesado" 'DEFAULT DA VARIAVEL
            End Select

            ValorLiquido = 0
            ' An empty ContasPagas means no filter on compensado.
            If ContasPagas = "" Then
                _Compensado = ""
            Else
                _Compensado = " and compensado='" & MySqlHelper.EscapeString(ContasPagas & "") & "'"
            End If

            Dim _IdLojaConsulta As String = MySqlHelper.EscapeString(IdLojaConsulta & "")
            Dim _SetorFinanceiro As String = MySqlHelper.EscapeString(SetorFinanceiro & "")
            Dim _Plano1 As String = MySqlHelper.EscapeString(Plano1 & "")
            Dim _Plano2 As String = MySqlHelper.EscapeString(Plano2 & "")
            Dim _Plano3 As String = MySqlHelper.EscapeString(Plano3 & "")
            Dim _Plano4 As String = MySqlHelper.EscapeString(Plano4 & "")

            ' Plan levels are applied as a chain from Plano1 onward and stop at the first empty
            ' level. For example, Plano1="3", Plano2="" and Plano3="1" filter on plano1 only, and
            ' Plano3 is ignored. When Plano1 is empty, no plan filter is used.
            If Plano1 <> "" And Plano2 <> "" And Plano3 <> "" And Plano4 <> "" Then
                Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & _IdLojaConsulta & "'" & _Compensado & " and setor_financeiro='" & _SetorFinanceiro & "' and plano1='" & _Plano1 & "' and plano2='" & _Plano2 & "' and plano3='" & _Plano3 & "' and plano4='" & _Plano4 & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
            Else
                If Plano1 <> "" And Plano2 <> "" And Plano3 <> "" Then
                    Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & _IdLojaConsulta & "'" & _Compensado & " and setor_financeiro='" & _SetorFinanceiro & "' and plano1='" & _Plano1 & "' and plano2='" & _Plano2 & "' and plano3='" & _Plano3 & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
                Else
                    If Plano1 <> "" And Plano2 <> "" Then
                        Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & _IdLojaConsulta & "'" & _Compensado & " and setor_financeiro='" & _SetorFinanceiro & "' and plano1='" & _Plano1 & "' and plano2='" & _Plano2 & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
                    Else
                        If Plano1 <> "" Then
                            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & _IdLojaConsulta & "'" & _Compensado & " and setor_financeiro='" & _SetorFinanceiro & "' and plano1='" & _Plano1 & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
                        Else
                            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & _IdLojaConsulta & "'" & _Compensado & " and setor_financeiro='" & _SetorFinanceiro & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"
                        End If
                    End If
                End If
            End If
            ' Runs the query and leaves its result in the shared reader RsTabela3.
            RealizaConecaoMysql3(Sql)
            If RsTabela3.HasRows = True Then
                RsTabela3.Read()
                ' SUM returns one row holding NULL when no rows match, and that case is turned
                ' into 0.
                If Not IsDBNull(RsTabela3("liquido")) = True Then
                    ValorLiquido = CDbl(RsTabela3("liquido"))
                Else
                    ValorLiquido = 0
                End If
            Else
                ValorLiquido = 0
            End If

            RsTabela3.Close()
            Return ValorLiquido

        Catch ex As Exception
            ' On error, the details are logged and the function returns Nothing, because no value
            ' is returned here.
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Inserts a row for the current store and cash register and reads back the highest id for that
    ''' pair. It then deletes the older rows for the pair and returns the id as text. When no row is
    ''' found, it returns "Erro ao gerar o id" instead of a number.
    ''' </summary>
    Public Function GeraNumeroMarkup()
        Dim NumPadrao As String
        Try
            Dim _Idloja As String = MySqlHelper.EscapeString(Idloja & "")
            Dim _NumeroCaixa As String = MySqlHelper.EscapeString(NumeroCaixa & "")
            Sql = "insert into gw_markup_numero (idloja,numero_caixa) values ('" + _Idloja + "','" + _NumeroCaixa + "')"
            RealizaConecaoMysql2(Sql)
            ' The shared reader is closed before the next query reuses RealizaConecaoMysql2.
            RsTabela2.Close()
            Sql = "select id from gw_markup_numero where idloja='" + _Idloja + "' and numero_caixa='" + _NumeroCaixa + "' order by id desc limit 0,1"
            RealizaConecaoMysql2(Sql)
            If RsTabela2.HasRows() = True Then
                RsTabela2.Read()
                NumPadrao = CStr(RsTabela2("id"))
                RsTabela2.Close()
                ' Deleting lower ids keeps only the newest row for each store and register, so the
                ' table holds one row per pair after each call.
                Sql = "delete from gw_markup_numero where idloja='" + _Idloja + "' and numero_caixa='" + _NumeroCaixa + "' and id<'" + NumPadrao + "'"
                RealizaConecaoMysql2(Sql)
                Return NumPadrao
            Else
                Return "Erro ao gerar o id"
            End If
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns the start of an HTML page. It sets a full-height, margin-free map-canvas style and
    ''' loads the Maps API script. The head element is left open, so the caller adds script blocks,
    ''' closes head and adds a body with a map-canvas element.
    ''' </summary>
    Public Function GoogleCabecalho()
        Dim Mapa As String
        Try
            Mapa = "<!DOCTYPE html>" & vbCrLf
            Mapa += "<html>" & vbCrLf
            Mapa += "<head>" & vbCrLf
            Mapa += "<meta name=""viewport"" content=""initial-scale=1.0, user-scalable=no"">" & vbCrLf
            Mapa += "<meta charset=""utf-8"">" & vbCrLf
            Mapa += "<title></title>" & vbCrLf
            Mapa += "<style>" & vbCrLf
            Mapa += "html, body, #map-canvas {" & vbCrLf
            Mapa += "height: 100%;" & vbCrLf
            Mapa += "margin: 0px;" & vbCrLf
            Mapa += "padding: 0px" & vbCrLf
            Mapa += "}" & vbCrLf
            Mapa += "</style>" & vbCrLf
            Mapa += "<script src=""http://maps.googleapis.com/maps/api/js?sensor=false""></script>" & vbCrLf

            Return Mapa
        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns a script block with two functions. initialize creates a map centred on the company.
    ''' codeAddress geocodes the text in the 'address' input, writes the found location into the
    ''' 'cliente' input, recentres the map and places a marker. The page needs elements with the ids
    ''' address, cliente and map-canvas.
    ''' </summary>
    Public Function GoogleGeocodeInicializa(ByVal ZoomMapa As Double)
        Dim FuncaoGeocoder As String
        Try
            FuncaoGeocoder = "<script>" & vbCrLf
            FuncaoGeocoder += "var geocoder;" & vbCrLf
            FuncaoGeocoder += "var map;" & vbCrLf
            FuncaoGeocoder += "function initialize() {" & vbCrLf
            FuncaoGeocoder += "geocoder = new google.maps.Geocoder();" & vbCrLf
            ' LatitudeEmpresa and LogitudeEmpresa are put in as raw text, so they must already be
            ' valid JavaScript numbers, such as -23.55 with a dot.
            FuncaoGeocoder += "var latlng = new google.maps.LatLng(" + LatitudeEmpresa + "," + LogitudeEmpresa + ");" & vbCrLf
            FuncaoGeocoder += "var mapOptions = {" & vbCrLf
            FuncaoGeocoder += "zoom: " + CStr(ZoomMapa) + "," & vbCrLf
            FuncaoGeocoder += "center: latlng" & vbCrLf
            FuncaoGeocoder += "}" & vbCrLf
            FuncaoGeocoder += "map = new google.maps.Map(document.getElementById('map-canvas'), mapOptions);" & vbCrLf
            FuncaoGeocoder += "}" & vbCrLf

            'FUNCAO PESQUISA EM DETERMINADO ENDEREÇO
            FuncaoGeocoder += "function codeAddress() {" & vbCrLf
            FuncaoGeocoder += "var address = document.getElementById('address').value;" & vbCrLf
            FuncaoGeocoder += "geocoder.geocode( { 'address': address}, function(results, status) {" & vbCrLf
            FuncaoGeocoder += "if (status == google.maps.GeocoderStatus.OK) {" & vbCrLf
            ' Assigning a LatLng to an input value stores its text form, such as "(lat, lng)".
            FuncaoGeocoder += "document.getElementById('cliente').value=results[0].geometry.location;" & vbCrLf
            FuncaoGeocoder += "map.setCenter(results[0].geometry.location);" & vbCrLf
            FuncaoGeocoder += "var marker = new google.maps.Marker({" & vbCrLf
            FuncaoGeocoder += "map: map," & vbCrLf
            FuncaoGeocoder += "position: results[0].geometry.location" & vbCrLf
            FuncaoGeocoder += "});" & vbCrLf
            FuncaoGeocoder += "} else {" & vbCrLf
            FuncaoGeocoder += "alert('Geocode was not successful for the following reason: ' + status);" & vbCrLf
            FuncaoGeocoder += "}" & vbCrLf
            FuncaoGeocoder += "});" & vbCrLf
            FuncaoGeocoder += "}" & vbCrLf

            ' initialize waits for window load, so map-canvas exists before the map is created.
            FuncaoGeocoder += "google.maps.event.addDomListener(window, 'load', initialize);" & vbCrLf
            FuncaoGeocoder += "</script>" & vbCrLf

            Return FuncaoGeocoder

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Function
    ''' <summary>
    ''' Returns an opening script tag and an initialize function that centres the map on the company
    ''' and calls setMarkers(map, beaches). No closing script tag and no load listener are added, so
    ''' the caller appends the beaches array, setMarkers, the listener and &lt;/script&gt;.
    ''' </summary>
    Public Function GoogleInicializaFuncaoEmpresa(ByVal ZoomMapa As Double)
        Dim FuncaoGeocoder As String
        Try
            FuncaoGeocoder = "<script>" & vbCrLf
            FuncaoGeocoder += "function initialize() {" & vbCrLf
            FuncaoGeocoder += "var mapOptions = {" & vbCrLf
            FuncaoGeocoder += "zoom: " + CStr(ZoomMapa) + "," & vbCrLf
            FuncaoGeocoder += "center: new google.maps.LatLng(" + LatitudeEmpresa + "," + LogitudeEmpresa + ")" & vbCrLf
            FuncaoGeocoder += "};" & vbCrLf
            FuncaoGeocoder += "var map = new google.maps.Map(document.getElementById('map-canvas')," & vbCrLf
            FuncaoGeocoder += "mapOptions);" & vbCrLf
            FuncaoGeocoder += "setMarkers(map, beaches);" & vbCrLf
            FuncaoGeocoder += "}" & vbCrLf

            Return FuncaoGeocoder

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Function
    ''' <summary>
    ''' Opens the beaches array literal. Marker entries written by the caller go between this text
    ''' and the text from GoogleFinalizaVariavelMarcas.
    ''' </summary>
    Public Function GoogleInicializaVariavelMarcas()
        Try
            Return "var beaches = [" & vbCrLf

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Function
    ''' <summary>
    ''' Closes the array opened by GoogleInicializaVariavelMarcas.
    ''' </summary>
    Public Function GoogleFinalizaVariavelMarcas()
        Try
            Return "]" & vbCrLf

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Function

End Module
