' Prints product barcode labels in two ways and manages saved "favorite" product lists stored in
' MySQL. ImprimirDeskjet shows a DevExpress report in a print preview, while ImprimirEtiquetadora
' sends drawing commands straight to a USB label printer through the A_ functions. Both read the
' grid columns id, Código and Quantidade, reload each product from gw_produto, and take the layout
' from the gw_etiqueta_modelo row whose titulo matches the chosen label model.
' CarregaInformacoesCodigoBarra and CarregaListaProdutosCodigoBarrasFavoritos build the
' id/Código/Descrição/Quantidade table that feeds that grid, and CarregaCamposProdutosFavoritos
' fills the model and show/hide fields from a saved list. Set idLojaCadastro before calling,
' because most queries filter on it; text from callers and grid cells goes through EscaparSql
' before it is concatenated into SQL.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient
Public Class cls_gerador_codigo_barras

    ''' <summary>
    ''' Created on demand by the print methods and by the favorite-list loader when it is Nothing.
    ''' CarregaListaProdutosCodigoBarrasFavoritos sets it back to Nothing at the end, so the next
    ''' call starts with a fresh instance.
    ''' </summary>
    Private produto As cls_produto_venda
    ''' <summary>
    ''' Store id concatenated into the WHERE clause of the ImprimirDeskjet queries, the
    ''' favorite-list queries and the product search. It must be set before those methods run, or
    ''' they filter on an unset value.
    ''' </summary>
    Private _idLojaCadastro As String
    ''' <summary>
    ''' Filled by CarregaCamposProdutosFavoritos from the modelo_etiqueta column of a saved list.
    ''' The print methods receive the label model as a parameter and do not read this field.
    ''' </summary>
    Private _selecionaModeloEtiqueta As String
    Private _selecioneModeloCodigoBarras As String
    ''' <summary>
    ''' These flags are set from a saved list's exibir_* columns, where only a stored value of 1
    ''' becomes True and anything else becomes False.
    ''' </summary>
    Private _exibirCodigo As Boolean
    Private _exibirDescricao As Boolean
    Private _exibirValor As Boolean
    ''' <summary>
    ''' Progress reporter used only by CarregaListaProdutosCodigoBarrasFavoritos, which calls it
    ''' once per favorite row. It must be assigned before that call, or the first row raises a null
    ''' reference that is rethrown as ArgumentException.
    ''' </summary>
    Private _utilitariosBarra As cls_utilitarios

    Public Property idLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property
    Public Property selecionaModeloEtiqueta() As String
        Get
            Return _selecionaModeloEtiqueta
        End Get
        Set(value As String)
            _selecionaModeloEtiqueta = value
        End Set
    End Property
    Public Property selecioneModeloCodigoBarras() As String
        Get
            Return _selecioneModeloCodigoBarras
        End Get
        Set(value As String)
            _selecioneModeloCodigoBarras = value
        End Set
    End Property
    Public Property exibirCodigo() As String
        Get
            Return _exibirCodigo
        End Get
        Set(value As String)
            _exibirCodigo = value
        End Set
    End Property
    Public Property exibirDescricao() As String
        Get
            Return _exibirDescricao
        End Get
        Set(value As String)
            _exibirDescricao = value
        End Set
    End Property
    Public Property exibirValor() As String
        Get
            Return _exibirValor
        End Get
        Set(value As String)
            _exibirValor = value
        End Set
    End Property
    Public Property utilitariosBarra() As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property

    ''' <summary>
    ''' Builds one data row per label copy from the grid, then loads the label template and picks
    ''' the report: the vertical report when texto_invertido is 1, the horizontal one otherwise. It
    ''' then sizes the page, label panel, columns and content table from the template, sets the
    ''' barcode symbology, removes the hidden fields and opens a modal preview. A grid row with
    ''' Quantidade 3 becomes three identical data rows, so the preview shows three labels for that
    ''' product.
    ''' </summary>
    Public Sub ImprimirDeskjet(ByVal vModeloCodigoBarra As String, ByVal vModeloEtiqueta As String, _
                                   ByVal vGrdProdutosCodigoBarras As DevExpress.XtraGrid.Views.Grid.GridView, _
                                   ByVal vExibirCodigo As Boolean, ByVal vExibirDescricao As Boolean, ByVal vExibirValor As Boolean)
        Try

            ' Both report objects are created, but only the one chosen by texto_invertido receives
            ' data and is shown.
            Dim rptComVertical As New relatorio_gerador_codigo_barras
            Dim rptSemVertical As New relatorio_gerador_codigo_barras_vertical

            rptComVertical.DataSource = Nothing
            rptSemVertical.DataSource = Nothing

            Dim tabela, EtiquetaPaginaTamanhoDados As New DataTable
            Dim cellAlturaCodigoBarra, MargemAlturaQuatroLinhas, MargemAlturaTresLinhas, cellAlturaValor, cellAlturaDescricao As Double

            ' Scale applied to the template's stored sizes before they reach the report. For
            ' example, a pagina_largura of 100 becomes a PageWidth of about 393.6.
            Dim FATORMULTIPLICADOR As Double = 3.936026936026936
            Dim AlturaCellCodigoBarra As Double
            Dim Descricao, Codigo, CodBarraImpresso As String
            cellAlturaCodigoBarra = 0
            Descricao = ""
            Codigo = ""
            Dim ValorProduto As String = ""

            Dim DadosProdutos As New DataTable
            DadosProdutos.Columns.Add("id", GetType(String))
            DadosProdutos.Columns.Add("descricao", GetType(String))
            DadosProdutos.Columns.Add("codigo", GetType(String))
            DadosProdutos.Columns.Add("valor_venda", GetType(String))

            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If

            For cont = 0 To vGrdProdutosCodigoBarras.RowCount - 1

                ' Moves the grid selection row by row while the labels are collected.
                vGrdProdutosCodigoBarras.SelectRow(cont)

                ' Reloads each product by the grid's id so that the description, code and price
                ' come from the database. A product that is missing, marked excluido or belongs to
                ' another store is skipped by Continue For.
                tabela = RealizaConecaoMysqlDataTable("SELECT id, descricao, codigo, valor_venda FROM gw_produto WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND id = '" & EscaparSql(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "id")) & "'")
                If tabela.Rows.Count > 0 Then
                    Codigo = tabela.Rows(0).Item("codigo")
                    Descricao = tabela.Rows(0).Item("descricao")
                    AlturaCellCodigoBarra = tabela.Rows(0).Item("id")
                    ' {0:c2} renders valor_venda as currency with two decimals in the current
                    ' culture, so the label shows the formatted text rather than the raw number.
                    ValorProduto = String.Format("{0:c2}", tabela.Rows(0).Item("valor_venda"))
                Else
                    Continue For
                End If
                ' A Quantidade of zero or less adds no rows. A non-numeric cell makes CInt throw,
                ' and the whole method fails through the Catch.
                If CInt(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Quantidade")) > 0 Then
                    For cont2 = 0 To CInt(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Quantidade")) - 1
                        ' The id column of the report data receives the grid's Código value, not
                        ' the gw_produto id that was queried.
                        DadosProdutos.Rows.Add(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Código"), Descricao, Codigo, ValorProduto)
                    Next
                End If
            Next

            ' Only the first template row with this title is used. If no row exists, the method
            ' returns without a preview and without an error.
            EtiquetaPaginaTamanhoDados = RealizaConecaoMysqlDataTable("SELECT * FROM gw_etiqueta_modelo WHERE excluido = 0 and idloja = '" & _idLojaCadastro & "' and titulo = '" & EscaparSql(vModeloEtiqueta) & "'")
            If EtiquetaPaginaTamanhoDados.Rows.Count > 0 Then
                'Verifica se campo Texto invertido está marcado para ser gerado direferente
                If EtiquetaPaginaTamanhoDados.Rows(0).Item("texto_invertido") = 1 Then
                    rptSemVertical.DataSource = DadosProdutos
                    rptSemVertical.PaperKind = PaperKind.Custom

                    rptSemVertical.PageHeight = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_altura") * FATORMULTIPLICADOR
                    rptSemVertical.PageWidth = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_largura") * FATORMULTIPLICADOR
                    rptSemVertical.XrPanel1.LocationF = New Point(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_esquerda") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_top") * FATORMULTIPLICADOR) ' Margin (esquerda - direita) (topo - rodape)
                    rptSemVertical.XrPanel1.SizeF = New Size(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_largura") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura") * FATORMULTIPLICADOR)
                    ' total_colunas sets how many labels sit side by side across the page.
                    ' etiqueta_espaco, scaled, becomes the gap between those columns.
                    rptSemVertical.Detail.MultiColumn.ColumnCount = EtiquetaPaginaTamanhoDados.Rows(0).Item("total_colunas")
                    rptSemVertical.Detail.MultiColumn.ColumnSpacing = EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_espaco") * FATORMULTIPLICADOR
                    rptSemVertical.Detail.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura")

                    rptSemVertical.TopMarginBand1.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_top") * FATORMULTIPLICADOR
                    rptSemVertical.BottomMarginBand1.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_rodape") * FATORMULTIPLICADOR
                    rptSemVertical.Margins.Left = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_esquerda") * FATORMULTIPLICADOR
                    rptSemVertical.Margins.Right = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_direita") * FATORMULTIPLICADOR

                    ' In the vertical report the content table is sized and placed from the
                    ' conteudo_* columns, so it can sit inside the label with its own margins.
                    rptSemVertical.XrTable1.SizeF = New Size(EtiquetaPaginaTamanhoDados.Rows(0).Item("conteudo_largura") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("conteudo_altura") * FATORMULTIPLICADOR)
                    rptSemVertical.XrTable1.LocationF = New Point(EtiquetaPaginaTamanhoDados.Rows(0).Item("conteudo_margem_esquerda") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("conteudo_margem_topo") * FATORMULTIPLICADOR)

                    ' The barcode control copies the cell's size as it stands here, before any
                    ' column is removed below.
                    rptSemVertical.XrCodigoBarras.SizeF = New Size(rptSemVertical.CellCodigoBarrras.WidthF, rptSemVertical.CellCodigoBarrras.HeightF)

                    ' The names compared here are "EAN 13" and "EAN 8", as in the horizontal
                    ' branch. A name that matches nothing leaves the report's
                    ' existing symbology in place.
                    If vModeloCodigoBarra = "QR Code" Then
                        ' QR Code also forces the barcode control to a width of 70, whatever size
                        ' the cell gave it.
                        rptSemVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
                        rptSemVertical.XrCodigoBarras.WidthF = 70
                    ElseIf vModeloCodigoBarra = "EAN 13" Then
                        rptSemVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.EAN13Generator
                    ElseIf vModeloCodigoBarra = "EAN 8" Then
                        rptSemVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.EAN8Generator
                    ElseIf vModeloCodigoBarra = "INTERCALADO 2X5" Then
                        rptSemVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.Interleaved2of5Generator
                        ' For interleaved 2 of 5 the checksum is turned off, so only the given
                        ' digits are encoded.
                        rptSemVertical.XrCodigoBarras.Symbology.CalcCheckSum = False
                    End If

                    ' A hidden field is not only made invisible: its column is deleted from
                    ' XrTable1, so it no longer takes up a column in the table.
                    If vExibirCodigo = True Then
                        rptSemVertical.CellNumeroCodigoBarras.Visible = True
                    Else
                        rptSemVertical.CellNumeroCodigoBarras.Visible = False
                        cellAlturaValor = rptSemVertical.CellNumeroCodigoBarras.HeightF
                        rptSemVertical.XrTable1.DeleteColumn(rptSemVertical.CellNumeroCodigoBarras)
                    End If

                    If vExibirDescricao = True Then
                        rptSemVertical.CellNome.Visible = True
                    Else
                        rptSemVertical.CellNome.Visible = False
                        cellAlturaDescricao = rptSemVertical.CellNome.HeightF
                        rptSemVertical.XrTable1.DeleteColumn(rptSemVertical.CellNome)
                    End If

                    If vExibirValor = True Then
                        rptSemVertical.CellValor.Visible = True
                    Else
                        rptSemVertical.CellValor.Visible = False
                        cellAlturaCodigoBarra = rptSemVertical.CellValor.HeightF
                        rptSemVertical.XrTable1.DeleteColumn(rptSemVertical.CellValor)
                    End If

                    ' The preview is modal, so the method returns only after the user closes it.
                    rptSemVertical.ShowRibbonPreviewDialog()


                Else ' Gerar etiqueta Horizontal

                    ' The horizontal report gets the same page, panel and column settings as the
                    ' vertical one below, but the content table is handled differently.
                    rptComVertical.DataSource = DadosProdutos

                    MargemAlturaQuatroLinhas = CDbl(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura")) / 2

                    If MargemAlturaQuatroLinhas > 0 Then
                        MargemAlturaQuatroLinhas = MargemAlturaQuatroLinhas / 2
                    End If

                    rptComVertical.PaperKind = PaperKind.Custom
                    rptComVertical.PageHeight = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_altura") * FATORMULTIPLICADOR
                    rptComVertical.PageWidth = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_largura") * FATORMULTIPLICADOR
                    rptComVertical.XrPanel1.LocationF = New Point(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_esquerda") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_top") * FATORMULTIPLICADOR) ' Margin (esquerda - direita) (topo - rodape)
                    rptComVertical.XrPanel1.SizeF = New Size(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_largura") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura") * FATORMULTIPLICADOR)
                    rptComVertical.Detail.MultiColumn.ColumnCount = EtiquetaPaginaTamanhoDados.Rows(0).Item("total_colunas")
                    rptComVertical.Detail.MultiColumn.ColumnSpacing = EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_espaco") * FATORMULTIPLICADOR
                    rptComVertical.Detail.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura")

                    rptComVertical.TopMarginBand1.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_top") * FATORMULTIPLICADOR
                    rptComVertical.BottomMarginBand1.HeightF = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_rodape") * FATORMULTIPLICADOR
                    rptComVertical.Margins.Left = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_esquerda") * FATORMULTIPLICADOR
                    rptComVertical.Margins.Right = EtiquetaPaginaTamanhoDados.Rows(0).Item("pagina_direita") * FATORMULTIPLICADOR

                    ' Unlike the vertical branch, the table is sized to the whole label and placed
                    ' at the label's own offsets, ignoring the conteudo_* columns.
                    rptComVertical.XrTable1.SizeF = New Size(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_largura") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_altura") * FATORMULTIPLICADOR)
                    rptComVertical.XrTable1.LocationF = New Point(EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_esquerda") * FATORMULTIPLICADOR, EtiquetaPaginaTamanhoDados.Rows(0).Item("etiqueta_top") * FATORMULTIPLICADOR)

                    ' CanGrow is False so the barcode cell keeps the template size unless QR Code
                    ' turns it on below.
                    rptComVertical.XrCodigoBarras.SizeF = New Size(rptComVertical.CellCodigoBarras.WidthF, rptComVertical.CellCodigoBarras.HeightF)
                    rptComVertical.CellCodigoBarras.CanGrow = False

                    ' QR Code lets the cell grow and fixes the barcode control's height at 45.
                    If vModeloCodigoBarra = "QR Code" Then
                        rptComVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator
                        rptComVertical.CellCodigoBarras.CanGrow = True
                        rptComVertical.XrCodigoBarras.HeightF = 45
                    ElseIf vModeloCodigoBarra = "EAN 13" Then
                        rptComVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.EAN13Generator
                    ElseIf vModeloCodigoBarra = "EAN 8" Then
                        rptComVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.EAN8Generator
                    ElseIf vModeloCodigoBarra = "INTERCALADO 2X5" Then
                        rptComVertical.XrCodigoBarras.Symbology.CalcCheckSum = False
                        rptComVertical.XrCodigoBarras.Symbology = New DevExpress.XtraPrinting.BarCode.Interleaved2of5Generator
                    End If
                    ' This runs after the branch, so the checksum is off for whichever symbology
                    ' ended up set, including EAN 13 and EAN 8.
                    rptComVertical.XrCodigoBarras.Symbology.CalcCheckSum = False

                    ' In this report each hidden field deletes a whole table row (XrTableRow3,
                    ' XrTableRow1 or XrTableRow2) instead of a column.
                    If vExibirCodigo = True Then
                        rptComVertical.CellNumeroCodigoBarras.Visible = True
                    Else
                        rptComVertical.CellNumeroCodigoBarras.Visible = False
                        cellAlturaCodigoBarra = rptComVertical.CellNumeroCodigoBarras.HeightF
                        rptComVertical.XrTable1.DeleteRow(rptComVertical.XrTableRow3)
                    End If

                    If vExibirDescricao = True Then
                        rptComVertical.CellNome.Visible = True
                    Else
                        rptComVertical.CellNome.Visible = False
                        cellAlturaDescricao = rptComVertical.CellNome.HeightF
                        rptComVertical.XrTable1.DeleteRow(rptComVertical.XrTableRow1)
                    End If

                    If vExibirValor = True Then
                        rptComVertical.CellValor.Visible = True
                    Else
                        rptComVertical.CellValor.Visible = False
                        cellAlturaValor = rptComVertical.CellValor.HeightF
                        rptComVertical.XrTable1.DeleteRow(rptComVertical.XrTableRow2)
                    End If

                    ' Turns CanGrow off again after the rows are removed, which also undoes the
                    ' True set earlier for QR Code.
                    rptComVertical.CellCodigoBarras.CanGrow = False

                    ' Minimum barcode cell widths checked before the preview: 62 for QR Code, 210
                    ' for EAN 13, 154 for EAN 8 and 110 for interleaved 2 of 5. For example, EAN 8
                    ' in a 150-wide cell throws, and no preview opens. A name that matches none of
                    ' these skips the check.
                    If vModeloCodigoBarra = "QR Code" Then
                        If rptComVertical.CellCodigoBarras.WidthF < 62 Then
                            Throw New ArgumentException("Largura da Etiqueta não comporta o código de barras.")
                        End If
                    ElseIf vModeloCodigoBarra = "EAN 13" Then
                        If rptComVertical.CellCodigoBarras.WidthF < 210 Then
                            Throw New ArgumentException("Largura da Etiqueta não comporta o código de barras.")
                        End If
                    ElseIf vModeloCodigoBarra = "EAN 8" Then
                        If rptComVertical.CellCodigoBarras.WidthF < 154 Then
                            Throw New ArgumentException("Largura da Etiqueta não comporta o código de barras.")
                        End If
                    ElseIf vModeloCodigoBarra = "INTERCALADO 2X5" Then
                        If rptComVertical.CellCodigoBarras.WidthF < 110 Then
                            Throw New ArgumentException("Largura da Etiqueta não comporta o código de barras.")
                        End If
                    End If

                    rptComVertical.ShowRibbonPreviewDialog()

                End If

            End If
        Catch ex As Exception
            ' Any failure, including the width checks above, is rethrown as ArgumentException with
            ' only the original message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the first USB label printer and sends a print job for each grid row whose product and
    ''' template are found. Each job holds the description, barcode and price at fixed or computed
    ''' positions and is repeated for the row's Quantidade. The impressoraAberta flag makes sure the
    ''' printer connection is closed exactly once, whether the loop ends normally or throws.
    ''' </summary>
    Public Sub ImprimirEtiquetadora(ByVal vModeloCodigoBarra As String, ByVal vModeloEtiqueta As String, ByVal vModeloImpressora As String, _
                                    ByVal vGrdProdutosCodigoBarras As DevExpress.XtraGrid.Views.Grid.GridView, _
                                    ByVal vExibirCodigo As Boolean, ByVal vExibirDescricao As Boolean, ByVal vExibirValor As Boolean)
        Dim impressoraAberta As Boolean = False
        Try
            Dim EtiquetaPedidoPedidoPaginaTamanhoDados, EtiquetaTamanhoArgoxDados As New DataTable

            ' Scale from template units to printer coordinates. For example, an etiqueta_largura
            ' of 50 gives a vLarguraEtiqueta of about 189.
            Dim FATORMULTIPLICADOR As Double = 3.779527559
            Dim AlturaCellCodigoBarra As Double
            Dim Descricao, CodBarraImpresso As String

            Dim ValorProduto As String = ""

            Dim DadosProdutos As New DataTable
            DadosProdutos.Columns.Add("id", GetType(String))
            DadosProdutos.Columns.Add("descricao", GetType(String))
            DadosProdutos.Columns.Add("codigo", GetType(String))
            DadosProdutos.Columns.Add("valor_venda", GetType(String))

            Dim vCodigoBarraImp As String

            AlturaCellCodigoBarra = 0
            Descricao = ""

            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If

            ' New Byte(128) creates 129 elements, because VB treats the number as the upper bound;
            ' the same applies to the name and path buffers below.
            Dim infoBuf As Byte() = New Byte(128) {}

            Dim str1 As Encoding = System.Text.Encoding.ASCII
            Dim str2 As Encoding = System.Text.Encoding.UTF8

            Dim nVersion As Integer = A_Get_DLL_VersionA(0)
            Dim verMaior As Integer = CInt(nVersion / 100)
            Dim verMenor As Integer = (nVersion Mod 100)

            ' A buffer length of zero is treated as no printer being available, and the method
            ' stops before trying to open anything.
            Dim usbBufLen As Integer = A_GetUSBBufferLen()

            If usbBufLen = 0 Then
                Throw New ArgumentException("Falha na abertura da impressora.")
            End If

            Dim nPort As Integer
            Dim nDName As Integer = 128
            Dim nDPath As Integer = 128
            Dim devNameBuf As Byte() = New Byte(nDName) {}
            Dim devPathBuf As Byte() = New Byte(nDPath) {}
            Dim devNameStr1 As String
            Dim devNameStr2 As String

            A_EnumUSB(infoBuf)

            ' Takes the name and path of device index 1 from the enumeration that A_EnumUSB filled
            ' just before.
            A_GetUSBDeviceInfo(1, devNameBuf, nDName, devPathBuf, nDPath)
            ' The path bytes are read as ASCII over the full 128-byte length and passed with port
            ' 12 to open the printer. The flag is set right after, whatever A_CreatePrn returns,
            ' so later failures still close it.
            Dim nReturn As Integer = A_CreatePrn(12, str1.GetString(devPathBuf, 0, nDPath))
            impressoraAberta = True
            ' Clears the printer's memory once, before any label is drawn.
            A_Clear_Memory()

            For cont = 0 To vGrdProdutosCodigoBarras.RowCount - 1

                vGrdProdutosCodigoBarras.SelectRow(cont)

                ' This query filters on idloja, not on _idLojaCadastro as ImprimirDeskjet does.
                EtiquetaTamanhoArgoxDados = RealizaConecaoMysqlDataTable("SELECT id, descricao, codigo, valor_venda FROM gw_produto WHERE excluido = 0 AND idloja = '" & idloja & "' AND id = '" & EscaparSql(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "id")) & "'")
                If EtiquetaTamanhoArgoxDados.Rows.Count > 0 Then
                    CodBarraImpresso = EtiquetaTamanhoArgoxDados.Rows(0).Item("codigo")
                    Descricao = EtiquetaTamanhoArgoxDados.Rows(0).Item("descricao")
                    ' Descriptions longer than 53 characters are cut to the first 53; for example,
                    ' a 60-character name prints its first 53 characters.
                    Descricao = IIf(Descricao.Length > 53, Mid(Descricao, 1, 53), Descricao)
                    AlturaCellCodigoBarra = EtiquetaTamanhoArgoxDados.Rows(0).Item("id")
                    ValorProduto = String.Format("{0:c2}", EtiquetaTamanhoArgoxDados.Rows(0).Item("valor_venda"))
                Else
                    Continue For
                End If


                If CInt(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Quantidade")) > 0 Then
                    For cont2 = 0 To CInt(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Quantidade")) - 1
                        DadosProdutos.Rows.Add(vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Código"), Descricao, CodBarraImpresso, ValorProduto)
                    Next
                End If

                ' The template is queried again for every grid row. When no template matches, that
                ' row sends nothing to the printer and the loop moves on without an error.
                EtiquetaPedidoPedidoPaginaTamanhoDados = RealizaConecaoMysqlDataTable("SELECT * FROM gw_etiqueta_modelo WHERE excluido = 0 and idloja = '" & idloja & "' and titulo = '" & EscaparSql(vModeloEtiqueta) & "'")
                If EtiquetaPedidoPedidoPaginaTamanhoDados.Rows.Count > 0 Then

                    ' For this printer model a pagina_largura over 106 is rejected. The printer is
                    ' closed and the flag cleared before throwing, so the Catch does not close it
                    ' a second time.
                    If vModeloImpressora = "ARGOX" Then
                        If EtiquetaPedidoPedidoPaginaTamanhoDados.Rows(0).Item("pagina_largura") > 106 Then
                            A_ClosePrn()
                            impressoraAberta = False
                            Throw New ArgumentException("Largura da pagina informada não é suportada pela impressora. Operação cancelada.")
                        End If
                    End If

                    Dim vAlturaEtiqueta As Double = EtiquetaPedidoPedidoPaginaTamanhoDados.Rows(0).Item("etiqueta_altura") * FATORMULTIPLICADOR
                    Dim vLarguraEtiqueta As Double = EtiquetaPedidoPedidoPaginaTamanhoDados.Rows(0).Item("etiqueta_largura") * FATORMULTIPLICADOR

                    ' The description's horizontal start is centered on the label width using an
                    ' Arial 9 text measurement; the text is then printed at the fixed second
                    ' coordinate 70.
                    Dim posicaoTextoVertical As Double = CentralizaTextoVertical(vLarguraEtiqueta, Descricao, "Arial", 9)

                    If vExibirDescricao = True Then
                        A_Prn_Text(posicaoTextoVertical, 70, 1, 5, 0, 1, 1, 78, 2, Descricao)
                    End If

                    Dim posicaoCodigoBarraVertical, posicaoCodigoBarraHorizontal As Double

                    ' The code is converted with CDbl for every symbology except QR Code. A
                    ' non-numeric code throws, which closes the printer through the Catch.
                    If vModeloCodigoBarra = "QR Code" Then
                        posicaoCodigoBarraVertical = CentralizaCodigoBarra(vLarguraEtiqueta, CodBarraImpresso, "Arial", 9, vModeloCodigoBarra)
                        posicaoCodigoBarraHorizontal = CentralizaCodigoBarraHorizontal(vAlturaEtiqueta, CodBarraImpresso, "Arial", 9, vModeloCodigoBarra)
                        A_Bar2d_QR_A(20, 10, 1, 52, 10, 78, 0, CodBarraImpresso)
                    ElseIf vModeloCodigoBarra = "EAN 13" Then
                        ' EAN 13 pads to 12 digits: the code 7891234 becomes 000007891234. Codes
                        ' longer than 12 digits keep all of their digits.
                        vCodigoBarraImp = Format(CDbl(CodBarraImpresso), "000000000000")
                        posicaoCodigoBarraVertical = CentralizaCodigoBarra(vLarguraEtiqueta, vCodigoBarraImp, "Arial", 9, vModeloCodigoBarra)
                        posicaoCodigoBarraHorizontal = CentralizaCodigoBarraHorizontal(vAlturaEtiqueta, vCodigoBarraImp, "Arial", 9, vModeloCodigoBarra)
                        A_Prn_Barcode(20, 10, 1, 70, 2, 1, 9, 66, 1, vCodigoBarraImp)
                    ElseIf vModeloCodigoBarra = "EAN 8" Then
                        ' EAN 8 pads to 7 digits, so the code 123 becomes 0000123.
                        vCodigoBarraImp = Format(CDbl(CodBarraImpresso), "0000000")
                        posicaoCodigoBarraVertical = CentralizaCodigoBarra(vLarguraEtiqueta, vCodigoBarraImp, "Arial", 9, vModeloCodigoBarra)
                        posicaoCodigoBarraHorizontal = CentralizaCodigoBarraHorizontal(vAlturaEtiqueta, vCodigoBarraImp, "Arial", 9, vModeloCodigoBarra)
                        A_Prn_Barcode(20, 10, 1, 71, 2, 1, 9, 66, 1, vCodigoBarraImp)
                    ElseIf vModeloCodigoBarra = "INTERCALADO 2X5" Then
                        ' Interleaved 2 of 5 pads to 13 digits and overwrites CodBarraImpresso
                        ' itself rather than using vCodigoBarraImp.
                        CodBarraImpresso = Format(CDbl(CodBarraImpresso), "0000000000000")
                        posicaoCodigoBarraVertical = CentralizaCodigoBarra(vLarguraEtiqueta, CodBarraImpresso, "Arial", 9, vModeloCodigoBarra)
                        posicaoCodigoBarraHorizontal = CentralizaCodigoBarraHorizontal(vAlturaEtiqueta, CodBarraImpresso, "Arial", 9, vModeloCodigoBarra)
                        A_Prn_Barcode(20, 10, 1, 68, 0, 0, 0, 66, 1, CodBarraImpresso)
                    End If

                    Dim posicaoValorVertical As Double = CentralizaValorVertical(vLarguraEtiqueta, ValorProduto, "Arial", 9)

                    If vExibirValor = True Then
                        ' The price is printed at the computed center and the fixed second
                        ' coordinate 10.
                        A_Prn_Text(posicaoValorVertical, 10, 1, 5, 0, 2, 2, 78, 2, ValorProduto)
                    End If

                    ' Ends this row's drawing commands as one print run repeated for the grid's
                    ' Quantidade, so each grid row becomes a separate job.
                    A_Print_Out(1, 1, vGrdProdutosCodigoBarras.GetRowCellValue(cont, "Quantidade"), 1)
                End If
            Next

            ' Normal exit closes the printer and clears the flag, so the Catch will not close it
            ' again.
            A_ClosePrn()
            impressoraAberta = False

        Catch ex As Exception
            ' Closes the printer only when it was opened and not already closed by the page-width
            ' check.
            If impressoraAberta Then
                A_ClosePrn()
            End If
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the label model, barcode model and the three show/hide flags from the first
    ''' gw_produto_favorito row. That row must match the current store, the logged-in operator and
    ''' this list name. If no row matches, the fields keep their earlier values.
    ''' </summary>
    Public Sub CarregaCamposProdutosFavoritos(ByVal vTitulo As String)
        Try
            Dim ProdutoFavorito As New DataTable
            ProdutoFavorito = RealizaConecaoMysqlDataTable("SELECT * FROM gw_produto_favorito WHERE excluido = 0 and idloja = '" & _idLojaCadastro & "' and codigo_operador = '" & CodigoUsuarioAbertura & "'and nome_favorito = '" & EscaparSql(vTitulo) & "'")
            If ProdutoFavorito.Rows.Count > 0 Then
                _selecionaModeloEtiqueta = ProdutoFavorito.Rows(0).Item("modelo_etiqueta")
                _selecioneModeloCodigoBarras = ProdutoFavorito.Rows(0).Item("modelo_barras")
                ' The IIf gives True only when the stored flag equals 1.
                _exibirCodigo = IIf(ProdutoFavorito.Rows(0).Item("exibir_codigo") = 1, True, False)
                _exibirDescricao = IIf(ProdutoFavorito.Rows(0).Item("exibir_descricao") = 1, True, False)
                _exibirValor = IIf(ProdutoFavorito.Rows(0).Item("exibir_valor") = 1, True, False)
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the whole named list as deleted (excluido = 1) for the current store and operator
    ''' instead of removing the rows. It also stamps the time and the operator on those rows. Any
    ''' error is replaced by a fixed message, so the original cause is not passed on.
    ''' </summary>
    Public Sub ExcluirFavoritos(vTitulo)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_produto_favorito SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscaparSql(NomeUsuarioAbertura) & "' WHERE idloja = '" & _idLojaCadastro & "' AND codigo_operador = '" & CodigoUsuarioAbertura & "' AND nome_favorito = '" & EscaparSql(vTitulo) & "'")
        Catch ex As Exception
            Throw New ArgumentException("Erro na exclusão do favoritos. Operação cancelada.")
        End Try
    End Sub

    ''' <summary>
    ''' Searches the store's products with a LIKE filter on the chosen field and returns a table of
    ''' id, Código, Descrição and Quantidade. New products get a Quantidade of 1, and products whose
    ''' id is already in the list are skipped, so searching twice does not duplicate rows.
    ''' </summary>
    Public Function CarregaInformacoesCodigoBarra(ByVal vOpcaoProcura As String, ByVal vCriterio As String, ByVal vListaProdutosCodigoBarras As DataTable) As DataTable
        Try
            Dim VerificaIteracao As Boolean = False
            Dim condicao, parametro, tabela As String : parametro = "" : condicao = "" : tabela = ""
            Dim Produtos, CodProdutos As New DataTable
            CodProdutos.Columns.Add("id", GetType(Double))
            CodProdutos.Columns.Add("Código", GetType(Double))
            CodProdutos.Columns.Add("Descrição", GetType(String))
            CodProdutos.Columns.Add("Quantidade", GetType(Int32))

            'TABELA GW_PRODUTO

            Select Case vOpcaoProcura
                ' For example, "DESCRIÇÃO" with the criterion cafe produces the filter " AND
                ' descricao like'%cafe%'", which matches cafe anywhere in the description.
                Case "DESCRIÇÃO"
                    parametro = " AND descricao like"
                Case "CÓDIGO"
                    parametro = " AND codigo like"
                Case "GRUPO"
                    parametro = " AND grupo like"
                Case "SUBGRUPO"
                    parametro = " AND subgrupo like"
            End Select

            condicao = "'%" & EscaparSql(vCriterio) & "%'"

            ' When a list is passed in, CodProdutos becomes that same DataTable object. New rows
            ' are then added to the caller's table, which is also what is returned.
            If Not IsNothing(vListaProdutosCodigoBarras) Then
                CodProdutos = vListaProdutosCodigoBarras
            End If

            Produtos = RealizaConecaoMysqlDataTable("SELECT id, codigo, descricao, grupo, subgrupo FROM gw_produto WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "'" & parametro & condicao)

            If Produtos.Rows.Count > 0 Then
                For i = 0 To Produtos.Rows.Count - 1
                    For i2 = 0 To CodProdutos.Rows.Count - 1
                        ' Duplicates are detected by comparing the first column (id) with each
                        ' found product's id. Every found product is checked against every row
                        ' already in the list.
                        If CodProdutos.Rows(i2).ItemArray(0) = Produtos.Rows(i)("id") Then
                            VerificaIteracao = True
                        End If
                    Next
                    If Not (VerificaIteracao) Then
                        CodProdutos.Rows.Add(Produtos.Rows(i)("id"), Produtos.Rows(i)("codigo"), Produtos.Rows(i)("descricao"), 1)
                    End If
                    VerificaIteracao = False
                Next
            End If

            Produtos = Nothing
            Return CodProdutos

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Returns the start position that centers the text within the given width, plus a fixed
    ''' offset. For example, a width of 200 and text that measures 80 gives (200 - 80) / 2 +
    ''' 11.338582677, about 71.34.
    ''' </summary>
    Public Function CentralizaTextoVertical(ByVal tamanhoTotalFolha As Double, ByVal texto As String, ByVal nomeFont As String, ByVal tamanhoFonte As String) As Double
        Try
            Dim larguraPagina, distanciaEntreCentros, posicaoVertical As Double : larguraPagina = 0 : distanciaEntreCentros = 0
            ' tamanhoFonte arrives as a String and is converted to the numeric size that the Font
            ' constructor expects.
            Dim font As New Font(nomeFont, tamanhoFonte)
            Dim textSize As SizeF
            textSize = TextRenderer.MeasureText(texto, font)
            ' The measured width is kept as a string and converted back to a number by VB in the
            ' subtraction below.
            Dim vTextoResponsavel As String = textSize.Width.ToString

            posicaoVertical = (tamanhoTotalFolha - vTextoResponsavel) / 2

            posicaoVertical += 11.338582677

            Return posicaoVertical

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same centering as CentralizaTextoVertical, written step by step: half the width,
    ''' minus half the measured price text, plus the fixed offset. For example, a width of 189 with
    ''' text 60 wide gives 94.5 - 30 + 11.338582677, about 75.84.
    ''' </summary>
    Public Function CentralizaValorVertical(ByVal tamanhoTotalFolha As Double, ByVal Valor As String, ByVal nomeFont As String, ByVal tamanhoFonte As String) As Double
        Try
            Dim font As New Font(nomeFont, tamanhoFonte)
            Dim textSize As SizeF
            Dim centroFolha, quantidadeTexto, posicaoVertical, restoMetade As Double

            centroFolha = tamanhoTotalFolha / 2
            textSize = TextRenderer.MeasureText(Valor, font)
            Dim vValorTexto As String = textSize.Width.ToString

            quantidadeTexto = vValorTexto / 2

            restoMetade = centroFolha - quantidadeTexto

            posicaoVertical = restoMetade

            posicaoVertical += 11.338582677

            Return posicaoVertical

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Computes a vertical start from the label height. QR Code subtracts the constant 20.787401575
    ''' and 12.5 from the center. Other symbologies subtract the measured text height and 12.5, then
    ''' add 11.338582677. For example, a height of 100 and a text height of 15 give 50 - 15 - 12.5 +
    ''' 11.338582677, about 33.84.
    ''' </summary>
    Public Function CentralizaCodigoBarraHorizontal(ByVal alturaFolha As Double, ByVal texto As String, ByVal nomeFont As String, ByVal tamanhoFonte As String, ByVal vModeloCodigoBarra As String) As Double
        Try
            Dim textSize As SizeF
            Dim font As New Font(nomeFont, tamanhoFonte)
            Dim centroFolha, alturaFolhaAux, posicaoCodigoBarra As Double
            centroFolha = alturaFolha / 2
            textSize = TextRenderer.MeasureText(texto, font)
            Dim larguraPagina As String = textSize.Height.ToString
            alturaFolhaAux = larguraPagina

            ' The QR Code branch ignores the measured text height entirely.
            If vModeloCodigoBarra = "QR Code" Then
                posicaoCodigoBarra = (centroFolha - 20.787401575) - 12.5
            Else
                posicaoCodigoBarra = (centroFolha - larguraPagina) - 12.5
                posicaoCodigoBarra += 11.338582677
            End If

            Return posicaoCodigoBarra

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Computes a horizontal start from half the width, with a different formula for each
    ''' symbology. EAN 13 and EAN 8 subtract half the measured text width and 12.5; interleaved 2 of
    ''' 5 subtracts the full width and adds 11.338582677. For example, a width of 189 and text 90
    ''' wide give 94.5 - 45 - 12.5 = 37 for EAN 13. A name that matches no branch returns 0.
    ''' </summary>
    Public Function CentralizaCodigoBarra(ByVal tamanhoTotalFolha As Double, ByVal texto As String, ByVal nomeFont As String, ByVal tamanhoFonte As String, ByVal vModeloCodigoBarra As String) As Double
        Try
            Dim textSize As SizeF
            Dim font As New Font(nomeFont, tamanhoFonte)
            Dim larguraFolha, posicaoCodigoBarra, larguraTexto As Double
            larguraFolha = tamanhoTotalFolha / 2
            textSize = TextRenderer.MeasureText(texto, font)
            Dim larguraPagina As String = textSize.Width.ToString
            larguraTexto = larguraPagina

            If vModeloCodigoBarra = "QR Code" Then
                posicaoCodigoBarra = larguraFolha - 20.787401575
                posicaoCodigoBarra += 11.338582677
            ElseIf vModeloCodigoBarra = "EAN 13" Then
                posicaoCodigoBarra = (larguraFolha - (larguraPagina / 2)) - 12.5
            ElseIf vModeloCodigoBarra = "EAN 8" Then
                posicaoCodigoBarra = (larguraFolha - (larguraPagina / 2)) - 12.5
            ElseIf vModeloCodigoBarra = "INTERCALADO 2X5" Then
                posicaoCodigoBarra = larguraFolha - larguraPagina
                posicaoCodigoBarra += 11.338582677
            End If

            Return posicaoCodigoBarra

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the named favorite list for the current store and operator into a table of id, Código,
    ''' Descrição and Quantidade. The grid id comes from a product lookup, while the code,
    ''' description and quantity come from the favorite row itself.
    ''' </summary>
    Public Function CarregaListaProdutosCodigoBarrasFavoritos(ByVal vTitulo As String) As DataTable
        Try
            Dim ListaFavoritos, ProdutoPesquisado, ListaCodigoBarras As New DataTable
            ListaCodigoBarras.Columns.Add("id", GetType(Double))
            ListaCodigoBarras.Columns.Add("Código", GetType(Double))
            ListaCodigoBarras.Columns.Add("Descrição", GetType(String))
            ListaCodigoBarras.Columns.Add("Quantidade", GetType(Int32))

            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If

            ListaFavoritos = RealizaConecaoMysqlDataTable("SELECT Codigo_produto, Descricao_produto, qtd FROM gw_produto_favorito WHERE excluido = 0 and idloja = '" & _idLojaCadastro & "' and codigo_operador = '" & CodigoUsuarioAbertura & "'and nome_favorito = '" & EscaparSql(vTitulo) & "'")

            If ListaFavoritos.Rows.Count > 0 Then
                For c = 0 To ListaFavoritos.Rows.Count - 1
                    ' Updates the progress bar before each row, for example "(3 de 10)" on the
                    ' third of ten rows.
                    utilitariosBarra.BarraProgressoEditaValor(ListaFavoritos.Rows.Count, c + 1, "Carregando produtos da lista do favoritos (" & c + 1 & " de " & ListaFavoritos.Rows.Count & ")")
                    produto.IdLojaCadastro = _idLojaCadastro
                    ' Rows(0) is read without a check, so a favorite whose product lookup returns
                    ' no rows makes the whole load fail with ArgumentException.
                    ProdutoPesquisado = produto.PesquisaProduto(ListaFavoritos.Rows(c).Item("Codigo_produto"), True)
                    ListaCodigoBarras.Rows.Add(ProdutoPesquisado.Rows(0).Item("id"), ListaFavoritos.Rows(c).Item("Codigo_produto"), ListaFavoritos.Rows(c).Item("Descricao_produto"), _
                                               ListaFavoritos.Rows(c).Item("qtd"))
                Next
            End If

            ListaFavoritos = Nothing
            ProdutoPesquisado = Nothing
            ' Clearing produto makes the next call that needs it create a new instance.
            produto = Nothing
            Return ListaCodigoBarras

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per distinct list name in the store, through GROUP BY. Unlike the load and
    ''' delete methods, this query does not filter by codigo_operador. With no As clause, the
    ''' function is typed Object, so callers receive the DataTable as Object.
    ''' </summary>
    Public Function CarregaListaFavoritos()
        Try
            Dim listaTitulosFavoritos, exibenomeFavorito As New DataTable

            exibenomeFavorito.Columns.Add("Titulo", GetType(String))
            listaTitulosFavoritos = RealizaConecaoMysqlDataTable("SELECT nome_favorito FROM gw_produto_favorito WHERE excluido = 0 AND idLoja = '" & _idLojaCadastro & "' GROUP BY nome_favorito")
            If listaTitulosFavoritos.Rows.Count > 0 Then
                For c As Integer = 0 To listaTitulosFavoritos.Rows.Count - 1
                    exibenomeFavorito.Rows.Add(listaTitulosFavoritos.Rows(c).Item("nome_favorito"))
                Next
            End If

            Return exibenomeFavorito


        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Nothing and DBNull both become an empty string. Any other value is converted with CStr and
    ''' escaped by MySqlHelper.EscapeString, so it can be placed between the quotes of the
    ''' concatenated SQL.
    ''' </summary>
    Private Shared Function EscaparSql(ByVal valor As Object) As String
        If IsNothing(valor) OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(valor))
    End Function

End Class
