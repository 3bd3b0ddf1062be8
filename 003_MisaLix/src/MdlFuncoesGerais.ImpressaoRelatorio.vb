' Builds printable DevExpress reports that join an optional chart copy, the main component and an
' optional extra component into one A4 document with a logo, header text and a paged footer, and
' also holds small financial, markup and map helpers. FormataImpressaoRelatorio stores the report
' title, chart path and orientation in module-level fields, and the area handlers read those
' fields while the document is generated, so the fields must be set before CreateDocument runs.
' ObterValorContasPeriodo and GeraNumeroMarkup build MySQL text from values passed through
' EscapaValorSql and run it through the shared Sql variable and the module's readers.
' GoogleCabecalho and GoogleGeocodeInicializa return pieces of one HTML map page, and the second
' relies on the Maps script that the first loads.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Numerics
Imports System.Security.Cryptography

Imports MisaLix.MdlPafEcf
Imports MisaLix.MdlGeraFinanceiro

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Runtime.InteropServices


Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraScheduler.Drawing
Imports System.Xml.Serialization
Imports System.Dynamic
Imports System.Net.Mail
Imports MisaLix.MediaContato
Imports DevExpress.XtraPivotGrid
Imports EmpresaAPI
Imports Newtonsoft.Json
Imports ACBrFramework.NFe
Imports System.Reflection
Imports System.Globalization
Imports System.ComponentModel.DataAnnotations

Partial Module MdlFuncoesGerais

#Region "Variaveis"

    'variaveis para criar banco de dados do gestor

#End Region

    ''' <summary>
    ''' Puts up to three links on one composite link, in this order: the chart copy, Objeto through
    ''' the shared link, and obsjetoExtra. It then adds the logo and header/footer handlers, builds
    ''' the document, and either prints it or opens the ribbon preview. Any exception is logged and
    ''' swallowed, so the caller gets no error back.
    ''' </summary>
    Public Sub FormataImpressaoRelatorio(ByVal Objeto As Object,
                                         ByVal NomeRelatorio As String,
                                         Optional ByVal PeriodoRelatorio As String = "",
                                         Optional ByVal ModoPaisagem As Boolean = False,
                                         Optional ByVal Grafico As String = "",
                                         Optional ByVal GridNomeEmpresa As GridView = Nothing,
                                         Optional ByVal GraficoPadrao As ChartControl = Nothing,
                                         Optional ByVal obsjetoExtra As Object = Nothing,
                                         Optional ByVal alterarMargens As Boolean = False,
                                         Optional ByVal margemSuperior As Integer = 100,
                                         Optional ByVal margemRodape As Integer = 40,
                                         Optional ByVal margemEsquerda As Integer = 0,
                                         Optional ByVal margemDireita As Integer = 0,
                                         Optional ByVal imprimirDireto As Boolean = False)

        Try

            ' The chart-file argument is cleared here, so GraficoRelatorio is stored empty and the
            ' file-based chart branch further down is not entered.
            Grafico = ""

            ' Each call gets a fresh PrintingSystem, so links from an earlier report are not
            ' carried over.
            Dim linkComposto As New CompositeLink(New PrintingSystem())

            Dim PrintableComponentLink1 As New PrintableComponentLink
            Dim PrintableComponentLink4 As New PrintableComponentLink

            NomeRelatorioImpr = NomeRelatorio
            GraficoRelatorio = Grafico

            ' The chart is copied into a new control through a stream and resized there, so the
            ' on-screen chart keeps its own size.
            If IsNothing(GraficoPadrao) = False Then

                Dim ChartImg As New DevExpress.XtraCharts.ChartControl
                Dim strm As New MemoryStream()

                GraficoPadrao.SaveToStream(strm)
                ' The stream must be rewound after saving, or LoadFromStream would start reading
                ' at the end and load nothing.
                strm.Position = 0

                ChartImg.LoadFromStream(strm)

                ' Landscape gets a wider chart (930 by 250) than portrait (600 by 250), and both
                ' keep the same height.
                If ModoPaisagem = True Then
                    ChartImg.Width = 930
                    ChartImg.Height = 250
                Else
                    ChartImg.Width = 600
                    ChartImg.Height = 250
                End If

                PrintableComponentLink1.Component = ChartImg
                linkComposto.Links.Add(PrintableComponentLink1)

            End If

            ' The shared link carries the main component, and the report-header handler reads its
            ' Landscape flag later.
            link.Component = Objeto
            linkComposto.Links.Add(link)

            If IsNothing(obsjetoExtra) = False Then
                PrintableComponentLink4.Component = obsjetoExtra
                linkComposto.Links.Add(PrintableComponentLink4)
            End If

            ' Paper size and orientation are set on both the composite and the inner link, so they
            ' agree on page layout.
            linkComposto.PaperKind = PaperKind.A4
            linkComposto.Landscape = ModoPaisagem

            link.PaperKind = PaperKind.A4
            link.Landscape = ModoPaisagem

            ' This stores the orientation in a module-level field for other code to read after
            ' this call.
            ModoPaisagemImpressao = ModoPaisagem

            ' The composite link raises these events while CreateDocument runs, so the handlers
            ' draw the report title and the page footer on every page.
            AddHandler linkComposto.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            AddHandler linkComposto.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea

            Dim localarquivoimg As String
            localarquivoimg = Environment.CurrentDirectory

            ' Logos are cached per store as TempImg\{Idloja}.jpg under the startup folder, so the
            ' server is only contacted when the cached file is missing.
            If Directory.Exists(Application.StartupPath & "\TempImg") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\TempImg")
            End If

            If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") = False Then

                'baixar a imagem do servidor
                Dim X As Boolean

                ' If the download fails, the bundled logo_gestor.png is used instead.
                X = BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg")

                If X = True Then
                    localarquivoimg = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    localarquivoimg = Application.StartupPath & "\logo_gestor.png"
                End If

            Else
                localarquivoimg = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If

            ' The image is added only if the chosen file exists. Otherwise the header's "[Image
            ' 0]" placeholder has no image to show.
            If System.IO.File.Exists(localarquivoimg) Then

                Dim newBitmap As New Bitmap(localarquivoimg)

                Dim myCallBackFunction As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf MdlFuncoesGerais.ThumbnailCallback)
                ' This shrinks the logo to 100 by 35 for the header. GDI+ requires the abort
                ' callback, and ThumbnailCallback returns False, meaning never abort.
                Dim Imgx As Image = newBitmap.GetThumbnailImage(100, 35, myCallBackFunction, IntPtr.Zero)
                ' The bitmap is disposed at once, which releases the file lock on the cached logo
                ' while the thumbnail stays in memory.
                newBitmap.Dispose()
                linkComposto.Images.Add(Imgx)

            End If

            'configurando grafico

            RemoveHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
            ' The handler is detached just above so that repeated calls never attach it twice. It
            ' is reattached only when the chart file exists and its image has been loaded into
            ' ImgGrafico.
            If Not Grafico = "" Then

                If File.Exists(Grafico) Then
                    ' The file image is copied into a new Bitmap before the Using block disposes
                    ' it, so the file is not kept locked.
                    Using ImagemArquivo As Image = Image.FromFile(Grafico)
                        ImgGrafico.Image = New Bitmap(ImagemArquivo)
                    End Using
                    AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                End If
            End If

            ' When a grid is given, the company name comes from that grid's data. Otherwise the
            ' licensed trade name is used.
            Dim NomeEmpresa As String
            If IsNothing(GridNomeEmpresa) = False Then
                NomeEmpresa = ObtemNomeEmpresaRelatorio(GridNomeEmpresa)
            Else
                NomeEmpresa = mdllicenca.NomeFantasia
            End If

            ' "[Image 0]" refers to the first image in linkComposto.Images, which is the logo
            ' added above.
            Dim LinhaCab As String = "[Image 0]" & vbCrLf &
            "Data Impressão: " & DateTime.Now & System.Environment.NewLine &
            "Operador: " & NomeUsuarioAbertura & vbCrLf &
            "Empresa: " & NomeEmpresa

            Dim LinhaFiltro As String = ""
            Dim linahAuxiliar As String = PeriodoRelatorio

            Dim pageHF As PageHeaderFooter
            pageHF = TryCast(linkComposto.PageHeaderFooter, PageHeaderFooter)
            pageHF.Header.Content.Clear()
            ' The three strings fill the left, centre and right header cells: logo with print
            ' data, an empty centre, and the report period.
            pageHF.Header.Content.AddRange(New String() {LinhaCab, LinhaFiltro, linahAuxiliar})
            ' Far alignment puts the header text at the bottom of the header area, below the title
            ' that the marginal header handler draws.
            pageHF.Header.LineAlignment = BrickAlignment.Far
            pageHF.Header.Font = New Font("Tahoma", 8.25F, FontStyle.Regular)

            ' Custom margins go on the composite link. The default margins (40, 40, 120, 40) are
            ' set on the inner link only, and the 120 top margin leaves room for the logo and
            ' title.
            If alterarMargens Then
                linkComposto.Margins.Left = margemEsquerda
                linkComposto.Margins.Right = margemDireita
                linkComposto.Margins.Top = margemSuperior
                linkComposto.Margins.Bottom = margemRodape
            Else
                link.Margins.Left = 40
                link.Margins.Right = 40
                link.Margins.Top = 120
                link.Margins.Bottom = 40
            End If

            ' The document must be created before PrintTool uses the printing system, or there
            ' would be no pages to print or preview.
            linkComposto.CreateDocument()
            Dim pt As PrintTool = New PrintTool(linkComposto.PrintingSystemBase)
            If imprimirDireto Then pt.Print() Else pt.ShowRibbonPreviewDialog()

        Catch ex As Exception
            ' The message is passed as both arguments of the error log.
            GravaErroGeral(ex.Message, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the report title stored by FormataImpressaoRelatorio in bold navy, centred in a fixed
    ''' 410-wide box that starts 200 units from the left of the header.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)
        e.Graph.DrawString(NomeRelatorioImpr, Color.Navy, New RectangleF(200, 25, 410, 35), BorderSide.None)

    End Sub

    ''' <summary>
    ''' Draws two page-info bricks in the same footer row. The page count is right-aligned and the
    ''' version text is left-aligned.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim PageString As String = "Página {0} de {1}"
        Dim pageBrick As PageInfoBrick

        'Brick 1
        e.Graph.Font = New Font("Tahoma", 8, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent
        Dim r As RectangleF
        ' A zero width with AutoWidth lets each brick size itself to its text, and the height
        ' follows the 8-point font.
        r = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        ' NumberOfTotal fills both placeholders, so page 2 of 5 reads "Página 2 de 5".
        pageBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, PageString, System.Drawing.Color.Black, r, BorderSide.None)
        pageBrick.Alignment = BrickAlignment.Far
        pageBrick.AutoWidth = True

        'brick 2
        pageBrick = e.Graph.DrawPageInfo(PageInfo.Number, NomeVersaoGw, System.Drawing.Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        ' The second brick uses NomeVersaoGw as its format string, so the version text prints as
        ' written, with any {0} replaced by the page number.
        pageBrick.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
        pageBrick.Alignment = BrickAlignment.Near
        pageBrick.AutoWidth = True

    End Sub

    ''' <summary>
    ''' This is the abort callback for GetThumbnailImage, and returning False means the thumbnail is
    ''' never aborted.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns Porcentagem percent of ValorBruto. For example, 15 and 200 give (15 / 100) * 200 =
    ''' 30. Any value that CDec cannot convert makes it return 0.
    ''' </summary>
    Public Function CalculaPorcentagemValorReal(ByVal ValorBruto As Object, ByVal Porcentagem As Object) As Decimal
        Try
            Return (CDec(Porcentagem) / 100) * CDec(ValorBruto)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Draws the chart image at the top of the report. The box is 1020 by 350 in landscape and 700
    ''' by 350 in portrait, both offset 10 units from the corner.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        'pagina 670 livro

        If Not GraficoRelatorio = "" Then

            If link.Landscape Then
                e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(1020, 350)))
            Else
                e.Graph.DrawBrick(ImgGrafico, New RectangleF(New PointF(10, 10), New SizeF(700, 350)))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns any value into text with Convert.ToString, where Nothing becomes an empty string, and
    ''' escapes it for use inside quoted MySQL literals.
    ''' </summary>
    Private Function EscapaValorSql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function

    ''' <summary>
    ''' Sums liquido over non-deleted accounts of one store and financial sector within an inclusive
    ''' date range. It returns 0 when no row matches, when the sum is NULL, or on any error.
    ''' </summary>
    Public Function ObterValorContasPeriodo(ByVal IdLojaConsulta As Object,
                                            ByVal DataInicial As Object,
                                            ByVal DataFinal As Object,
                                            ByVal Plano1 As Object,
                                            ByVal Plano2 As Object,
                                            ByVal Plano3 As Object,
                                            ByVal Plano4 As Object,
                                            ByVal SetorFinanceiro As Object,
                                            ByVal ContasPagas As Object,
                                            Optional DataBaseProcura As Object = "")

        On Error GoTo Erro

        ' Only these three fixed column names can reach the query, which is why the date column is
        ' joined into the SQL without escaping. Any other value falls back to the compensation
        ' date column.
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

        'para debgar mais facilmente foi criado uma variavel com o total 
        Dim TotalAPagar As Double = 0

        Dim CompensadoSql As String

        ' An empty ContasPagas leaves the compensado filter out, so both settled and open accounts
        ' are summed.
        If ContasPagas = "" Then
            CompensadoSql = ""
        Else
            CompensadoSql = " and compensado=" & ContasPagas
        End If

        ' The plan filter uses the longest run of non-empty levels starting from Plano1. For
        ' example, Plano1 "3", Plano2 "1" and Plano3 "" filter on plano1 and plano2 only, and
        ' Plano4 is then ignored even if set.
        If (Plano1 <> "" And Plano2 <> "" And Plano3 <> "" And Plano4 <> "") Then

            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & EscapaValorSql(IdLojaConsulta) & "'" & CompensadoSql & " and setor_financeiro='" & EscapaValorSql(SetorFinanceiro) & "' and plano1='" & EscapaValorSql(Plano1) & "' and plano2='" & EscapaValorSql(Plano2) & "' and plano3='" & EscapaValorSql(Plano3) & "' and plano4='" & EscapaValorSql(Plano4) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"

        ElseIf (Plano1 <> "" And Plano2 <> "" And Plano3 <> "") Then

            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & EscapaValorSql(IdLojaConsulta) & "'" & CompensadoSql & " and setor_financeiro='" & EscapaValorSql(SetorFinanceiro) & "' and plano1='" & EscapaValorSql(Plano1) & "' and plano2='" & EscapaValorSql(Plano2) & "' and plano3='" & EscapaValorSql(Plano3) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"

        ElseIf (Plano1 <> "" And Plano2 <> "") Then

            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & EscapaValorSql(IdLojaConsulta) & "'" & CompensadoSql & " and setor_financeiro='" & EscapaValorSql(SetorFinanceiro) & "' and plano1='" & EscapaValorSql(Plano1) & "' and plano2='" & EscapaValorSql(Plano2) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"

        ElseIf (Plano1 <> "") Then

            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & EscapaValorSql(IdLojaConsulta) & "'" & CompensadoSql & " and setor_financeiro='" & EscapaValorSql(SetorFinanceiro) & "' and plano1='" & EscapaValorSql(Plano1) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"

        Else

            Sql = "select sum(liquido) as liquido from gw_financeiro_contas where excluido=0 and idloja='" & EscapaValorSql(IdLojaConsulta) & "'" & CompensadoSql & " and setor_financeiro='" & EscapaValorSql(SetorFinanceiro) & "' and " & DataBaseProcura & ">='" & FormataDataMysql(DataInicial) & "' and " & DataBaseProcura & "<='" & FormataDataMysql(DataFinal) & "'"

        End If

        ' The shared reader RsTabela3 returns one row, because SUM without GROUP BY always yields
        ' one row, holding NULL when nothing matched.
        RealizaConecaoMysql3(Sql)
        If RsTabela3.HasRows Then

            RsTabela3.Read()

            If Not IsDBNull(RsTabela3!liquido) Then
                TotalAPagar = RsTabela3!liquido
            Else
                TotalAPagar = 0
            End If

        Else
            TotalAPagar = 0
        End If

        ' The shared reader is closed before returning, so the next query on that connection can
        ' run.
        RsTabela3.Close()

        Return TotalAPagar

' Any runtime error jumps here and reports 0, which cannot be told apart from a real zero total.
Erro:

        Return 0

    End Function

    ''' <summary>
    ''' Takes a new markup number for this store and cash register. It inserts a row, reads back the
    ''' highest id for that pair, deletes the older rows for the pair, and returns that id as text.
    ''' </summary>
    Public Function GeraNumeroMarkup()

        On Error GoTo Erro

        Dim IdMarkup As String

        'grava um registro na tabela temporária do markup

        Sql = "insert into gw_markup_numero (idloja,numero_caixa) values ('" & EscapaValorSql(mdllicenca.Idloja) & "','" & EscapaValorSql(mdllicenca.NumeroCaixa) & "')"
        RealizaConecaoMysql2(Sql)
        RsTabela2.Close()

        ' The newest row for the pair is taken as the one just inserted.
        Sql = "select id from gw_markup_numero where idloja='" & EscapaValorSql(mdllicenca.Idloja) & "' and numero_caixa='" & EscapaValorSql(mdllicenca.NumeroCaixa) & "' order by id desc limit 0,1"
        RealizaConecaoMysql2(Sql)
        If RsTabela2.HasRows Then
            RsTabela2.Read()

            IdMarkup = RsTabela2!id
            RsTabela2.Close()

            'apaga todos os registros acios da ultima inserção
            Sql = "delete from gw_markup_numero where idloja='" & EscapaValorSql(mdllicenca.Idloja) & "' and numero_caixa='" & EscapaValorSql(mdllicenca.NumeroCaixa) & "' and id<'" & EscapaValorSql(IdMarkup) & "'"
            ' Only rows with ids below the new one are deleted, so the table keeps the latest
            ' number for each store and register.
            RealizaConecaoMysql2(Sql)

            Return IdMarkup

        Else
            ' The caller gets this message text instead of an id when no row is found.
            Return "Erro ao gerar o id"
        End If

' After logging, the function returns Nothing, because no value was assigned.
Erro:
        GravaErroGeral(Err.Number, Err.Description)

    End Function

    ''' <summary>
    ''' Returns the opening of an HTML page up to the Maps script tag. The head and html elements
    ''' are left open for the caller to close, and the caller must add a map-canvas element.
    ''' </summary>
    Public Function GoogleCabecalho()

        Dim html As String

        On Error GoTo erro

        html = "<!DOCTYPE html>" & vbCrLf
        html = html & "<html>" & vbCrLf
        html = html & "<head>" & vbCrLf
        html = html & "<meta name=""viewport"" content=""initial-scale=1.0, user-scalable=no"">" & vbCrLf
        html = html & "<meta charset=""utf-8"">" & vbCrLf
        html = html & "<title></title>" & vbCrLf
        html = html & "<style>" & vbCrLf
        ' Makes the map-canvas element fill the whole page with no margin or padding.
        html = html & "html, body, #map-canvas {" & vbCrLf
        html = html & "height: 100%;" & vbCrLf
        html = html & "margin: 0px;" & vbCrLf
        html = html & "padding: 0px" & vbCrLf
        html = html & "}" & vbCrLf
        html = html & "</style>" & vbCrLf
        ' Loads the Google Maps JavaScript API, which provides the google.maps objects used by the
        ' script from GoogleGeocodeInicializa.
        html = html & "<script src=""http://maps.googleapis.com/maps/api/js?sensor=false""></script>" & vbCrLf

        Return html

erro:
        GravaErroGeral(Err.Number, Err.Description)

    End Function

    ''' <summary>
    ''' The page must also contain inputs with ids address and cliente. ZoomMapa is written in the
    ''' invariant culture's number format; the coordinates are text and go as they are held.
    ''' </summary>
    Public Function GoogleGeocodeInicializa(ByVal ZoomMapa As Double)

        Dim html As String

        On Error GoTo erro

        html = "<script>" & vbCrLf
        html = html & "var geocoder;" & vbCrLf
        html = html & "var map;" & vbCrLf
        html = html & "function initialize() {" & vbCrLf
        html = html & "geocoder = new google.maps.Geocoder();" & vbCrLf
        ' The company coordinates are placed directly into the JavaScript, so they must already be
        ' valid numeric literals.
        html = html & "var latlng = new google.maps.LatLng(" & LatitudeEmpresa & "," & LogitudeEmpresa & ");" & vbCrLf
        html = html & "var mapOptions = {" & vbCrLf
        html = html & "zoom: " & ZoomMapa.ToString(CultureInfo.InvariantCulture) & "," & vbCrLf
        html = html & "center: latlng" & vbCrLf
        html = html & "}" & vbCrLf
        html = html & "map = new google.maps.Map(document.getElementById('map-canvas'), mapOptions);" & vbCrLf
        html = html & "}" & vbCrLf
        html = html & "function codeAddress() {" & vbCrLf
        ' codeAddress geocodes the text typed in the address input. On success it writes the first
        ' result's location into the cliente input, centres the map there and adds a marker. On
        ' failure it shows an alert with the status.
        html = html & "var address = document.getElementById('address').value;" & vbCrLf
        html = html & "geocoder.geocode( { 'address': address}, function(results, status) {" & vbCrLf
        html = html & "if (status == google.maps.GeocoderStatus.OK) {" & vbCrLf
        html = html & "document.getElementById('cliente').value=results[0].geometry.location;" & vbCrLf
        html = html & "map.setCenter(results[0].geometry.location);" & vbCrLf
        html = html & "var marker = new google.maps.Marker({" & vbCrLf
        html = html & "map: map," & vbCrLf
        html = html & "position: results[0].geometry.location" & vbCrLf
        html = html & "});" & vbCrLf
        html = html & "} else {" & vbCrLf
        html = html & "alert('Geocode was not successful for the following reason: ' + status);" & vbCrLf
        html = html & "}" & vbCrLf
        html = html & "});" & vbCrLf
        html = html & "}" & vbCrLf
        ' initialize runs only after the window has loaded, so the map-canvas element exists by
        ' the time the map is created.
        html = html & "google.maps.event.addDomListener(window, 'load', initialize);" & vbCrLf
        html = html & "</script>" & vbCrLf

        Return html

' On an error, the function logs it and returns Nothing instead of the script.
erro:
        GravaErroGeral(Err.Number, Err.Description)

    End Function

End Module
