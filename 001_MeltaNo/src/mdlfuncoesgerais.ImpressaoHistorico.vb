' Prints a printable control, usually a grid, through a DevExpress composite link. The report gets
' a store logo, a header with date, operator and company, a centred title and a page-number
' footer. It also routes a product movement from cash closing to the matching stock update.
' FormataImpressaoRelatorio sets values held outside its own locals (link, NomeRelatorioImpr,
' ModoPaisagemImpressao) before CreateDocument, and the header and footer handlers read those
' values while the pages are built. The logo is cached per store in TempImg and is downloaded from
' the server's web port only when no cached copy exists. AlteracaoHistoricoProduto chooses a
' direct product change or an ingredient (technical sheet) change from the producao flag, the
' register's stock sector and existing history, then falls back step by step to
' AlteracaoEstoqueErro.
Imports System.IO
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Security
Imports System.Security.Cryptography
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Links
Imports System.Drawing.Printing
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Printing
Imports Newtonsoft
Imports DevExpress.Printing
Imports System.Security.Cryptography.X509Certificates
Imports WIA
Imports IcBoxClassLibrary


Partial Module mdlfuncoesgerais



    ''' <summary>
    ''' Builds a report and previews it. The optional chart comes first, then Objeto, on A4 paper in
    ''' the chosen orientation. Objeto must implement IPrintable, or the CType below throws. Any
    ''' exception stops the method after GravaErroGeral and shows no preview.
    ''' </summary>
    Public Sub FormataImpressaoRelatorio(Objeto As Object, NomeRelatorio As String, Optional PeriodoRelatorio As String = "", Optional ModoPaisagem As Boolean = False, Optional Grafico As String = "", Optional GridNomeEmpresa As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional GraficoPadrao As DevExpress.XtraCharts.ChartControl = Nothing)
        Try
            Dim NomeEmpresaRelatorio As String
            Grafico = ""

            ' Each call creates a new PrintingSystem and composite link. The handlers added below
            ' attach only to this instance and go away with it.
            Dim compositeLink1 = New DevExpress.XtraPrintingLinks.CompositeLink(New PrintingSystem())

            Dim GraficoPcl As New PrintableComponentLink

            NomeRelatorioImpr = NomeRelatorio

            GraficoRelatorio = Grafico

            ' When a chart is given, it is added before the main link so it prints ahead of the
            ' data. Stretch sizes the chart to the print area instead of keeping its on-screen
            ' size.
            If Not IsNothing(GraficoPadrao) Then
                GraficoPcl.Component = GraficoPadrao
                GraficoPadrao.OptionsPrint.SizeMode = PrintSizeMode.Stretch
                compositeLink1.Links.Add(GraficoPcl)
            End If

            ' link is held outside this method and gets a new component on every call. The margins
            ' set further down apply to this same inner link.
            link.Component = CType(Objeto, IPrintable)
            compositeLink1.Links.Add(link)

            compositeLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
            compositeLink1.Landscape = ModoPaisagem

            ' Orientation is set on both the composite and the inner link so they agree.
            ' ModoPaisagemImpressao keeps the last value for code outside this method.
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Landscape = ModoPaisagem
            ModoPaisagemImpressao = ModoPaisagem

            ' The footer handler draws page numbers. The marginal header handler draws
            ' NomeRelatorioImpr, which is why that value is assigned above before the document is
            ' created.
            AddHandler compositeLink1.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea
            AddHandler compositeLink1.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateInnerPageHeaderArea

            Dim caminho As String = System.Environment.CurrentDirectory
            ' TempImg, under the startup folder, caches one logo per store, named by Idloja with a
            ' .jpg extension.
            If Not Directory.Exists(Application.StartupPath + "\TempImg") Then
                Directory.CreateDirectory(Application.StartupPath + "\TempImg")
            End If

            ' The logo is downloaded only when no cached file exists. If the download fails,
            ' logo_gestor.png from the startup folder is used. Nothing gets cached in that case,
            ' so the next call tries the download again.
            If File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") = False Then

                Dim res As Boolean = mdlfuncoesgerais.BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg" _
                           , "\" + Idloja + ".jpg", Application.StartupPath & "\TempImg")

                If res Then
                    caminho = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    caminho = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                caminho = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"

            End If

            ' When the chosen path does not exist, no image is added to compositeLink1.Images.
            If System.IO.File.Exists(caminho) Then
                ' The bitmap is disposed after the thumbnail is made. GetThumbnailImage returns a
                ' separate image, so the copy added to Images is still valid afterwards. The size
                ' is fixed at 100x35 without keeping the aspect ratio, so a 400x200 logo is
                ' squeezed to 100x35.
                Using tempImage As New System.Drawing.Bitmap(caminho)
                Dim myCallback As New System.Drawing.Image.GetThumbnailImageAbort(AddressOf ThumbnailCallback)
                Dim myThumbnail As System.Drawing.Image = tempImage.GetThumbnailImage(100, 35, myCallback, System.IntPtr.Zero)
                compositeLink1.Images.Add(myThumbnail)
                End Using
            End If

            If Grafico <> "" Then
                If System.IO.File.Exists(Grafico) Then
                    ImgGrafico.Image = System.Drawing.Bitmap.FromFile(Grafico)
                    AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
                End If
            End If
            ' The company name comes from the grid when one is passed, otherwise from
            ' NomeFantasia.
            If Not IsNothing(GridNomeEmpresa) Then
                NomeEmpresaRelatorio = ObtemNomeEmpresaRelatorio(GridNomeEmpresa)
            Else
                NomeEmpresaRelatorio = NomeFantasia
            End If

            ' "[Image 0]" points to the first entry in compositeLink1.Images, which is the logo
            ' thumbnail added above. The left header block therefore shows the logo, followed by
            ' print time, operator and company on separate lines.
            Dim data As String = "[Image 0]" & vbNewLine & "Data Impressão: " & Date.Now & Environment.NewLine _
            & "Operador: " & NomeUsuarioAbertura & vbNewLine & "Empresa: " & NomeEmpresaRelatorio
            Dim periodo As String = ""
            Dim gerado As String = PeriodoRelatorio
            ' The three strings fill the left, centre and right header sections in that order. The
            ' centre is left empty because the title is drawn by the marginal header handler.
            ' PeriodoRelatorio goes to the right section. Far line alignment places the text at
            ' the bottom of the header area.
            Dim PHF As PageHeaderFooter = TryCast(compositeLink1.PageHeaderFooter, PageHeaderFooter)
            PHF.Header.Content.Clear()
            PHF.Header.Content.AddRange(New String() {data, periodo, gerado})
            PHF.Header.LineAlignment = BrickAlignment.Far
            PHF.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
            ' The margins are set on the inner link. A top margin of 120 leaves room for the logo
            ' block and title above the data.
            link.Margins.Left = 40
            link.Margins.Right = 40
            link.Margins.Top = 120 'sem a barra de pesquisa
            link.Margins.Bottom = 40
            ' CreateDocument raises the header and footer area events. Every shared value, handler
            ' and image they use must be set before this line.
            compositeLink1.CreateDocument()
            'showing the document
            Dim printTool1 As New PrintTool(compositeLink1.PrintingSystemBase)


            ' Shows the built document in a ribbon preview dialog, where the user can print or
            ' export it.
            printTool1.ShowRibbonPreviewDialog()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the report title in bold navy Tahoma 11, centred inside a fixed box 410 wide and 25
    ''' high, starting 200 across and 35 down in the header area. The text is whatever
    ''' NomeRelatorioImpr held when CreateDocument ran.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateInnerPageHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)


        e.Graph.DrawString(NomeRelatorioImpr, System.Drawing.Color.Navy, New System.Drawing.RectangleF(200, 35, 410, 25), BorderSide.None)
    End Sub

    ''' <summary>
    ''' Draws the footer on every page: "Página x de y" aligned right and NomeVersaoGw aligned left.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        Dim PhRel As PageInfoBrick
        Dim NumeroPaginas As String = "Página {0} de {1}"


        e.Graph.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent

        ' With NumberOfTotal, {0} becomes the current page and {1} the total, so page 3 of 7
        ' prints "Página 3 de 7". The zero width together with AutoWidth lets the brick size
        ' itself to its text.
        PhRel = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, NumeroPaginas, System.Drawing.Color.Black, _
            New System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height), _
            BorderSide.None)
        PhRel.Alignment = BrickAlignment.Far
        PhRel.AutoWidth = True

        ' NomeVersaoGw is the format string of a page-number brick. It prints as written unless it
        ' contains {0}, which would be replaced by the page number.
        PhRel = e.Graph.DrawPageInfo(PageInfo.Number, NomeVersaoGw, System.Drawing.Color.Black, _
            New System.Drawing.RectangleF(0, 0, 0, e.Graph.Font.Height), _
          BorderSide.None)
        PhRel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
        PhRel.Alignment = BrickAlignment.Near
        PhRel.AutoWidth = True

    End Sub
    ''' <summary>
    ''' Abort callback required by GetThumbnailImage's signature. Returning False means the
    ''' thumbnail is never aborted.
    ''' </summary>
    Public Function ThumbnailCallback() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Applies one product quantity to stock for a given operation. Only "FECHAMENTO DE CAIXA" does
    ''' any work. The result is True whenever no exception is thrown, even when the movement ended
    ''' in AlteracaoEstoqueErro. False means an exception occurred.
    ''' </summary>
    Public Function AlteracaoHistoricoProduto(IdLojaSaida As String, IdLojaEntrada As String, DataBaseEstoque As String, _
                 NumeroCaixaEstoque As String, CodigoProduto As String, QtdProduto As String, UnidadeCompra As Boolean, _
                SetorOperacao As String, NumeroSetorOperacao As String, IdSetorSaidaEstoque As String _
                , DescricaoSetorSaida As String, IdSetorEntrada As String, DescricaoSetorEntrada As String, CodigoOperadorEstque As String, NomeOperadorEstoque As String _
                              , Optional CancelamentoNfe As Boolean = False) As Boolean
        Try
            Dim dt_prod As New DataTable
            Dim dt_setor_caixa As New DataTable
            Dim dt_historico As New DataTable
            Dim dt_estoque_FichaTecnica As New DataTable


            Select Case SetorOperacao
                Case "FECHAMENTO DE CAIXA"
                    ' A non-empty DescricaoSetorSaida means the caller already chose the sector,
                    ' so IdSetorSaidaEstoque and the description are passed on unchanged. The
                    ' product is looked up by Idloja, while the stock calls receive IdLojaEntrada.
                    If DescricaoSetorSaida <> "" Then 'se  for vendas vai no para o gw_produto e depois no setor de estoque
                        Dim dt_estoquefeito As DataTable
                        dt_estoquefeito = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)
                        If dt_estoquefeito.Rows.Count > 0 Then
                            ' When producao is "1", the product's own stock is changed directly.
                            ' Otherwise the technical sheet is tried first, and the product itself
                            ' only if that returns False.
                            If dt_estoquefeito.Rows(0)("producao") = "1" Then

                                If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                           , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then
                                    ' Every failed chain ends here, passing AlteracaoEstoqueErro
                                    ' the same product, quantity, operator, register, date and
                                    ' operation values.
                                    AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                End If

                            Else
                                ' AQUI TENTA VER SE EXISTE ESTOQUE PARA INSUMO DOS PRODUTOS FILHOS
                                If AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                             , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then    ' CASO NAO EXISTA É ALTERADO O PRODUTO FINAL
                                    If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                           , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then
                                        AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                    End If

                                End If
                            End If
                        Else
                            ' Product not found or marked deleted: no stock change is attempted,
                            ' and the movement goes straight to AlteracaoEstoqueErro.
                            AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                        End If
                    Else ' Aqui é quando escolhe um estoque diretamente no fechamento
                        ' With no sector given, the sector comes from the register's configured
                        ' stock sector in gw_caixa_setorestoque, using the first matching row.
                        dt_setor_caixa = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_setorestoque where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and numero_caixa='" & EscapaValorSql(NumeroCaixaEstoque) & "'", 1)
                        If dt_setor_caixa.Rows.Count > 0 Then  ' ENCONTROU NO SETOR DO ESTOQUE
                            ' These parameters are ByVal, so overwriting them changes only the
                            ' values used inside this method, not the caller's.
                            IdSetorSaidaEstoque = dt_setor_caixa.Rows(0)("id_estoque")
                            DescricaoSetorSaida = dt_setor_caixa.Rows(0)("descricao_estoque")
                            dt_prod = Nothing
                            dt_prod = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)

                            If dt_prod.Rows.Count > 0 Then
                                If dt_prod.Rows(0)("producao") = "1" Then
                                    ' History for this product in the sector, matched by sector
                                    ' description, decides whether the sector is passed on.
                                    ' Without history, "0" and an empty description are passed, so
                                    ' the direct change is not tied to a sector.
                                    dt_historico = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produto='" & EscapaValorSql(CodigoProduto) & "' and setor_estoque='" & EscapaValorSql(DescricaoSetorSaida) & "'", 1)    ' Caso exista registro no estoque setentra o produto, se nao tiver qqr coisa , o sistema cria um e entenra o produto
                                    If dt_historico.Rows.Count > 0 Then

                                        If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                               , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then
                                            AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                        End If
                                    Else
                                        If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                               , NumeroSetorOperacao, "0", "") = False Then
                                            AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                        End If
                                    End If
                                Else
                                    ' AQUI TENTA VER SE EXISTE ESTOQUE PARA INSUMO DOS PRODUTOS FILHOS
                                    dt_estoque_FichaTecnica = RealizaConecaoMysqlDinamicaDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produtomaster='" & EscapaValorSql(CodigoProduto) & "'", 1)
                                    If dt_estoque_FichaTecnica.Rows.Count > 0 Then
                                        dt_historico = Nothing
                                        ' This lookup matches idsetor_estoque, while the lookup
                                        ' for production products matches the setor_estoque
                                        ' description.
                                        dt_historico = RealizaConecaoMysqlDinamicaDataTable("select * from gw_historico_estoque where idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo_produto='" & dt_estoque_FichaTecnica.Rows(0)("codigo_insumo") & "' and idsetor_estoque='" & EscapaValorSql(IdSetorSaidaEstoque) & "'", 1) ' vendo se existe estoque do produto deste produto dentro do setorestoque
                                        If dt_historico.Rows.Count > 0 Then

                                            ' Example: master product, sheet present, first
                                            ' ingredient has history in sector 5. The sheet change
                                            ' runs with sector 5; if it returns False, the direct
                                            ' change runs with sector 5; if that also returns
                                            ' False, AlteracaoEstoqueErro is called.
                                            If AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                                       , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then    ' CASO NAO EXISTA É ALTERADO O PRODUTO FINAL
                                                ' esta parte do codigo sera executada somente com o estoque dos insumos esta no estoque correto se nao estiver entra no senao

                                                If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                                           , NumeroSetorOperacao, IdSetorSaidaEstoque, DescricaoSetorSaida) = False Then
                                                    AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                                End If

                                            End If

                                        Else

                                            ' The ingredient has no history in this sector, so the
                                            ' sheet change and then the direct change are both
                                            ' tried without a sector ("0" and an empty
                                            ' description).
                                            If AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                                       , NumeroSetorOperacao, "0", "") = False Then
                                                ' esta parte do codigo sera executada somente se o estoque dos insumos nao estiver  no estoque correto entra no senao --o metodo tenta encontrar o estoque de qq I insumo e REDUZ
                                                If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                       , NumeroSetorOperacao, "0", "") = False Then
                                                    AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                                End If
                                            End If

                                        End If

                                    Else    ' Aqui é quando nao existe ficha tecnica pode ser vendido sem ela
                                        ' Even with no sheet rows found here, the sheet change is
                                        ' still attempted without a sector before falling back to
                                        ' changing the product itself.
                                        If AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                               , NumeroSetorOperacao, "0", "") = False Then     ' se ele nao vender produto desta forma , ao invez de dar erro ele procura um produto idependente
                                            ' tentando encontrar na cadeia de insumos para baixar do estsoque
                                            If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                                , NumeroSetorOperacao, "0", "") = False Then
                                                AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)

                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)

                            End If
                        Else ' se nao encontar o estoque tenta reduzir pelo código do produto
                            ' The register has no configured sector. The choice follows the first
                            ' branch, but the product is looked up with IdLojaEntrada and every
                            ' stock call passes "0" with an empty description.
                            dt_prod = Nothing
                            dt_prod = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & EscapaValorSql(IdLojaEntrada) & "' and codigo='" & EscapaValorSql(CodigoProduto) & "'", 1)
                            If dt_prod.Rows.Count > 0 Then
                                If dt_prod.Rows(0)("producao") = "1" Then

                                    If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                           , NumeroSetorOperacao, "0", "") = False Then
                                        AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)
                                    End If
                                Else
                                    ' AQUI TENTA VER SE EXISTE ESTOQUE PARA INSUMO DOS PRODUTOS FILHOS 
                                    If AlteracaoEstoqueFichaTecnica(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                             , NumeroSetorOperacao, "0", "") = False Then    ' CASO NAO EXISTA É ALTERADO O PRODUTO FINAL
                                        If AlteracaoEstoqueProdutoDireto(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                               , NumeroSetorOperacao, "0", "") = False Then
                                            AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao _
                                 , NumeroSetorOperacao)
                                        End If

                                    End If
                                End If
                            Else
                                AlteracaoEstoqueErro(CodigoProduto, QtdProduto, IdLojaEntrada, CodigoOperadorEstque, NomeOperadorEstoque, NumeroCaixaEstoque, DataBaseEstoque, SetorOperacao, NumeroSetorOperacao)

                            End If

                        End If
                    End If

                ' The remaining operations have empty cases. No stock is changed and the function
                ' still returns True.
                Case "COMPRAS"


                Case "IVENTARIO"


                Case "VENDA"

                Case "REQUISICAO SAIDA"


                Case "REQUISICAO PERDA"

                Case "REQUISICAO DEVOLUCAO"


                Case Else

            End Select

            ' Reached after every branch, including those that ended in AlteracaoEstoqueErro.
            Return True
        Catch ex As Exception
            ' Any exception thrown inside the Select ends the function with False, and nothing is
            ' logged here.
            Return False
        End Try
    End Function


End Module
