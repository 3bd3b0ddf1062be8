' Builds and previews printable reports, and sends cash-closing stock movements to the right
' stock-update routine. FormataImpressaoRelatorio merges an optional chart and the given component
' into one composite print document. It caches a per-store logo on disk, fills the page header
' with logo, print time, operator and company, and opens a ribbon preview. The two area handlers
' it registers draw the title and footer from module state that it sets before the document is
' built. AlteracaoHistoricoProduto uses product, cash-register and history lookups to pick between
' direct and technical-sheet stock updates and the sector to charge. When every attempt fails it
' records an error.
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Builds one composite document and shows it in a ribbon preview, so the caller does not print
    ''' directly. The module-level link always carries Objeto; its component is replaced on each
    ''' call. A new CompositeLink and PrintingSystem are created per call, so the header and footer
    ''' handlers added below attach to a fresh object each time. Any exception is caught and logged
    ''' through GravaErroGeral, and no preview appears.
    ''' </summary>
    Public Sub FormataImpressaoRelatorio(Objeto As Object, NomeRelatorio As String, Optional PeriodoRelatorio As String = "", Optional ModoPaisagem As Boolean = False, Optional Grafico As String = "", Optional GridNomeEmpresa As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional GraficoPadrao As DevExpress.XtraCharts.ChartControl = Nothing)

        Try

            Grafico = ""
            ' Create and initialize a PrintableComponentLink.
            Dim composite As CompositeLink = New CompositeLink(New DevExpress.XtraPrinting.PrintingSystem())

            ' Second link, used only for the optional chart so that it prints as its own section.
            Dim linksrelatorio As PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink()
            ' The area handlers receive only event args, so the report name is passed to them
            ' through this module-level value.
            NomeRelatorioImpr = NomeRelatorio
            GraficoRelatorio = Grafico

            ' When a chart control is supplied, its link is added before the main link, so the
            ' chart comes first in the composite output.
            If Not IsNothing(GraficoPadrao) Then

                linksrelatorio.Component = GraficoPadrao
                composite.Links.Add(linksrelatorio)
            End If

            ' Paper size and orientation are set on both the composite and the inner link, so both
            ' use A4 and the same orientation.
            link.Component = Objeto
            composite.Links.Add(link)
            composite.PaperKind = System.Drawing.Printing.PaperKind.A4
            composite.Landscape = ModoPaisagem '---- Caso True: imprime em modo paisagem
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Landscape = ModoPaisagem
            ModoPaisagemImpressao = ModoPaisagem

            ' The footer handler draws page numbers and version text. The marginal header handler
            ' draws the report title over the header area.
            AddHandler composite.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            AddHandler composite.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea

            ' The start value is replaced on every branch below. It only gives the variable a
            ' defined value.
            Dim ImgLogo As String = Environment.CurrentDirectory
            Dim DownloadSucess As Boolean

            ' TempImg is a local cache folder for store logos. It is created on demand so that the
            ' download below has a target folder.
            If Not IO.Directory.Exists(Application.StartupPath & "\TempImg") Then
                IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg")
            End If

            ' Logos are cached per store id, so a download happens only when the file is missing.
            ' For example, Idloja "7" is looked up as TempImg\7.jpg. If it is absent and the
            ' download fails, the bundled logo_gestor.png is used instead.
            If Not File.Exists(Application.StartupPath + "\TempImg\" & Idloja & ".jpg") Then
                DownloadSucess = BaixaArquivoWeb("http://" + ServidorBancoGw + ":" + PortaWamp + "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath + "\TempImg")
                If DownloadSucess Then
                    ImgLogo = Application.StartupPath + "\TempImg\" & Idloja & ".jpg"
                Else
                    ImgLogo = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                ImgLogo = Application.StartupPath + "\TempImg\" & Idloja & ".jpg"
            End If


            ' Checked again because the fallback image may be missing too. In that case no image
            ' is added to the composite.
            If File.Exists(ImgLogo) Then
                ' The thumbnail is fixed at 100x35 pixels to fit the header. The source bitmap is
                ' disposed straight after, which releases its hold on the cached file.
                Dim myBitmap As New Bitmap(ImgLogo)

                ' GetThumbnailImage requires an abort callback. ThumbnailCallback returns False,
                ' so thumbnail creation is never stopped early.
                Dim myCallBack As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                Dim myThumbnail As System.Drawing.Image
                myThumbnail = myBitmap.GetThumbnailImage(100, 35, myCallBack, IntPtr.Zero)
                myBitmap.Dispose()

                ' The thumbnail becomes entry 0 of the composite's Images collection. The "[Image
                ' 0]" placeholder in the header text below refers to it.
                composite.Images.Add(myThumbnail)

            End If

            If Grafico <> "" Then
                If System.IO.File.Exists(Grafico) Then
                    ImgGrafico.Image = System.Drawing.Image.FromFile(Grafico)
                    AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                End If
            End If

            Dim nomeempresa As String

            ' A supplied grid provides the company name through ObtemNomeEmpresaRelatorio. Without
            ' a grid, the module's NomeFantasia is used.
            If Not IsNothing(GridNomeEmpresa) Then
                nomeempresa = ObtemNomeEmpresaRelatorio(GridNomeEmpresa)
            Else
                nomeempresa = NomeFantasia
            End If
            'Define report header

            Dim Titulo As String = "[Image 0]" & vbCrLf & "Data Impressão: " & Date.Now & Environment.NewLine & "Operador: " & NomeUsuarioAbertura & vbCrLf & "Empresa: " & nomeempresa
            ' The three header strings fill the near, center and far slots of the page header in
            ' that order. The first carries logo, date, operator and company, the center stays
            ' empty, and the far slot shows the period text.
            Dim Subtitulo As String = ""
            Dim Periodo As String = PeriodoRelatorio

            ' Existing header content is cleared first, so only the three strings added here
            ' appear.
            Dim headerFooter As PageHeaderFooter = TryCast(composite.PageHeaderFooter, PageHeaderFooter)
            headerFooter.Header.Content.Clear()
            headerFooter.Header.Content.AddRange(New String() {Titulo, Subtitulo, Periodo})
            ' Far line alignment puts the header text at the bottom of the header area. The title
            ' drawn by the marginal header handler stays above it.
            headerFooter.Header.LineAlignment = BrickAlignment.Far
            headerFooter.Header.Font = New Font("Tahoma", 8.25F, FontStyle.Regular)


            link.Margins.Left = 40 ' Add the left margin.
            link.Margins.Right = 40 ' Add the right margin.
            ' The 120-unit top margin leaves room for the logo, the multi-line header text and the
            ' title. The other margins stay at 40.
            link.Margins.Top = 120 ' Add the top margin.
            link.Margins.Bottom = 40 ' Add the bottom margin.

            ' The document must be created only after every link, image, handler and header
            ' setting is in place. Settings changed after this call would not appear in the
            ' preview.
            composite.CreateDocument()
            ' PrintTool wraps the composite's printing system and opens the ribbon preview, where
            ' the user can print or export.
            Dim ptool As PrintTool = New PrintTool(composite.PrintingSystemBase)
            ptool.ShowRibbonPreviewDialog()

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the report name in bold navy Tahoma, centered inside a fixed rectangle 200 units from
    ''' the left and 35 down. A long name is cut off at the 410-wide, 25-high box. It reads
    ''' NomeRelatorioImpr, so that value must be set before CreateDocument runs.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center) ' Specify the text alignment.
        e.Graph.Font = New Font("Tahoma", 11, FontStyle.Bold) 'Specify the font.
        e.Graph.DrawString(NomeRelatorioImpr, Color.Navy, New RectangleF(200, 35, 410, 25), BorderSide.None) 'Draw the text.
    End Sub
    ''' <summary>
    ''' Draws two page-info bricks in each page footer. "Página {0} de {1}" uses the current and
    ''' total page numbers and is aligned to the right. NomeVersaoGw is aligned to the left.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Const pageInfoText As String = "Página {0} de {1}" 'Specify the text to display.
        Dim brickPageInfo As PageInfoBrick
        e.Graph.Font = New Font("Tahoma", 8)
        e.Graph.BackColor = Color.Transparent

        ' Zero width works because AutoWidth is enabled on each brick below, so every brick grows
        ' to fit its text. The height follows the footer font.
        Dim rec As New RectangleF(0, 0, 0, e.Graph.Font.Height) 'Specify the rectangle area.
        brickPageInfo = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageInfoText, Color.Black, rec, BorderSide.None)

        brickPageInfo.Alignment = BrickAlignment.Far 'Specify the text alignment.
        brickPageInfo.AutoWidth = True 'Enable automatic width adjustment.

        ' NomeVersaoGw is passed as the format string of a page-number brick, so its text is shown
        ' in that format on every page.
        brickPageInfo = e.Graph.DrawPageInfo(PageInfo.Number, NomeVersaoGw, Color.Black, rec, BorderSide.None)  'Display the text that occupies the specified rectangle.
        ' The brick is cast to TextBrick so its font can be set directly to the 8-point footer
        ' font.
        CType(brickPageInfo, TextBrick).Font = New Font("Tahoma", 8)

        brickPageInfo.Alignment = BrickAlignment.Near 'Specify the text alignment.
        brickPageInfo.AutoWidth = True 'Enable automatic width adjustment.

    End Sub

    ''' <summary>
    ''' Abort callback for GetThumbnailImage. Returning False lets thumbnail generation run to
    ''' completion.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Chooses how a stock movement is applied and which stock sector is charged. Only "FECHAMENTO
    ''' DE CAIXA" does any work. The other listed operations, and any unlisted value, fall through
    ''' to return True. The result is True whenever no exception occurs, even if every stock update
    ''' failed. Those failures are reported through AlteracaoEstoqueErro, not through the return
    ''' value.
    ''' </summary>
    Public Function AlteracaoHistoricoProduto(ByVal IdLojaSaida As String, IdLojaEntrada As String, ByVal DataBaseEstoque As String, ByVal NumeroCaixaEstoque As String, ByVal CodigoProduto As String,
                                           ByVal QtdProduto As String, ByVal UnidadeCompra As Boolean, ByVal SetorOperacao As String, ByVal NumeroSetorOperacao As String, IdSetorSaidaEstoque As String, DescricaoSetorSaida As String,
                                             IdSetorEntrada As String, DescricaoSetorEntrada As String, ByVal CodigoOperadorEstque As String, ByVal NomeOperadorEstoque As String,
                                              Optional CancelamentoNfe As Boolean = False) As Boolean

        Try

            Dim DtProTemp As New DataTable
            Dim DtEstFtTemp As New DataTable
            Dim DtHist As New DataTable
            Dim DtCaixaSetor As New DataTable
            Dim AltEstOK As Boolean

            ' Quantities, codes and ids stay strings throughout and are handed on unchanged to the
            ' stock routines.
            Select Case SetorOperacao
                Case "FECHAMENTO DE CAIXA"

                    ' A sector given by the caller is used as is. Without one, the sector comes
                    ' from the cash register's configuration further down.
                    If DescricaoSetorSaida <> "" Then
                        ' This lookup filters by the module's Idloja. The other branches filter
                        ' products by IdLojaEntrada.
                        DtProTemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)

                        If DtProTemp.Rows.Count > 0 Then

                            ' The producao column is compared as text with "1". Products flagged
                            ' "1" are updated directly. Any other value first tries the
                            ' technical-sheet (ingredient) update and falls back to a direct
                            ' update.
                            If DtProTemp.Rows(0).Item("producao") = "1" Then

                                AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)

                                If AltEstOK = False Then
                                    Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                End If

                            Else
                                AltEstOK = AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)
                                If AltEstOK = False Then

                                    AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)

                                    If AltEstOK = False Then
                                        Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                    End If
                                End If
                            End If
                        Else
                            ' The product was not found in the store, so the movement is recorded
                            ' as an error and no stock is changed.
                            Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                        End If
                    Else


                        ' Looks up the stock sector tied to this cash register number in the
                        ' receiving store. The first matching row decides the sector.
                        DtCaixaSetor = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_setorestoque where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and numero_caixa='" & EscapaValorSql(NumeroCaixaEstoque) & "'", 1)

                        If DtCaixaSetor.Rows.Count > 0 Then

                            ' The sector parameters are ByVal, so overwriting them here changes
                            ' only this call's values and not the caller's variables.
                            IdSetorSaidaEstoque = DtCaixaSetor.Rows(0).Item("id_estoque")
                            DescricaoSetorSaida = DtCaixaSetor.Rows(0).Item("descricao_estoque")

                            DtProTemp = Nothing
                            DtProTemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)

                            If DtProTemp.Rows.Count > 0 Then

                                If DtProTemp.Rows(0).Item("producao") = "1" Then

                                    ' The sector is charged only when the product already has
                                    ' stock history there, matched by sector description.
                                    ' Otherwise the direct update gets "0" and an empty
                                    ' description, meaning no sector.
                                    DtHist = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produto='" & EscapaValorSql(CodigoProduto) & "' and setor_estoque='" & EscapaValorSql(DescricaoSetorSaida) & "'", 1)

                                    If DtHist.Rows.Count > 0 Then

                                        AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)

                                        If AltEstOK = False Then
                                            Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                           DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                        End If

                                    Else

                                        AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                       DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                        If AltEstOK = False Then
                                            Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                           DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                        End If

                                    End If

                                Else
                                    ' Reads the product's technical-sheet rows, where it appears
                                    ' as the master product, to find an ingredient to check for
                                    ' sector history.
                                    DtEstFtTemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produtomaster='" & EscapaValorSql(CodigoProduto) & "'", 1)

                                    If DtEstFtTemp.Rows.Count > 0 Then

                                        DtHist = Nothing

                                        ' Only the first ingredient row is checked, and this time
                                        ' the match is by sector id rather than description. For
                                        ' example, if that ingredient has history under sector id
                                        ' 5, both update attempts below receive 5 and the sector
                                        ' description. Otherwise they receive "0" and "".
                                        DtHist = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produto='" & EscapaValorSql(DtEstFtTemp.Rows(0).Item("codigo_insumo")) & "' and idsetor_estoque='" & EscapaValorSql(IdSetorSaidaEstoque) & "'", 1)

                                        If DtHist.Rows.Count > 0 Then

                                            AltEstOK = AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                    DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)

                                            If AltEstOK = False Then

                                                AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                    DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida)

                                                If AltEstOK = False Then
                                                    Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                    DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                                End If

                                            End If

                                        Else

                                            ' No history for the ingredient in this sector, so
                                            ' both the technical-sheet attempt and its direct
                                            ' fallback run without a sector.
                                            AltEstOK = AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                   DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                            If AltEstOK = False Then

                                                AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                          DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                                If AltEstOK = False Then
                                                    Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                           DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                                End If

                                            End If

                                        End If

                                    Else

                                        ' Without technical-sheet rows the technical-sheet update
                                        ' is still tried first with no sector. The direct update
                                        ' is the fallback when that attempt fails.
                                        AltEstOK = AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                        If AltEstOK = False Then

                                            AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                            If AltEstOK = False Then
                                                Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                            End If

                                        End If

                                    End If

                                End If

                            Else
                                Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                            End If
                        Else

                            ' No sector is configured for this cash register, so every update in
                            ' this branch passes "0" and an empty description.
                            DtProTemp = Nothing
                            DtProTemp = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)

                            If DtProTemp.Rows.Count > 0 Then

                                If DtProTemp.Rows(0).Item("producao") = "1" Then

                                    ' Products flagged "1" get a single direct update with no
                                    ' sector and an error record if it fails.
                                    AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                    If AltEstOK = False Then
                                        Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                    End If
                                Else

                                    AltEstOK = AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                    If AltEstOK = False Then

                                        AltEstOK = AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao, "0", "")

                                        If AltEstOK = False Then
                                            Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                        End If

                                    End If
                                End If

                            Else
                                ' The product was not found under IdLojaEntrada, so only an error
                                ' record is written.
                                Call AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque,
                                                                        DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                            End If

                        End If
                    End If

                ' These operations have no handling here and return True without touching stock.
                Case "COMPRAS"

                Case "IVENTARIO"


                Case "VENDA"


                Case "REQUISICAO SAIDA"

                Case "REQUISICAO PERDA"

                Case "REQUISICAO DEVOLUCAO"

            End Select

            ' Reached by every path that raises no exception, whatever AltEstOK ended up as.
            Return True
        Catch ex As Exception
            ' Logs the VB error number and description, then reports failure to the caller.
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try


    End Function

End Module
