<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_estoque_producao_produto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUnd = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtd = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblQuantidade = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCustoTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrecoCustoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.subReportProducaoProdutoInsumos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Perda = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DataImpressao = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.lblDataImpressao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Empresa = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFichaTecnica = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.txtVersao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalPrecoVenda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalCusto = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalLiquido = New DevExpress.XtraReports.UI.CalculatedField()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.MargemLucro = New DevExpress.XtraReports.UI.CalculatedField()
        Me.cbbTotais = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.opcaoPerda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CustoLiquido = New DevExpress.XtraReports.UI.CalculatedField()
        Me.numeroProducao = New DevExpress.XtraReports.Parameters.Parameter()
        Me.cbbQuantidade = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel4, Me.txtUnd, Me.txtQtd, Me.lblQuantidade, Me.XrLabel1, Me.XrLabel7, Me.txtCustoTotal, Me.lblPrecoCustoProduto, Me.lblDescricao, Me.lblCodigoProduto, Me.subReportProducaoProdutoInsumos, Me.XrLabel6})
        Me.Detail.HeightF = 116.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.numero_producao")})
        Me.XrLabel4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(376.8301!, 22.20834!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(100.92!, 13.9999!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtUnd
        '
        Me.txtUnd.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.und")})
        Me.txtUnd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnd.LocationFloat = New DevExpress.Utils.PointFloat(767.9996!, 96.45837!)
        Me.txtUnd.Name = "txtUnd"
        Me.txtUnd.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUnd.SizeF = New System.Drawing.SizeF(24.00037!, 15.0!)
        Me.txtUnd.StylePriority.UseFont = False
        Me.txtUnd.StylePriority.UseTextAlignment = False
        Me.txtUnd.Text = "txtUndVendaRendimentoReceita"
        Me.txtUnd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtQtd
        '
        Me.txtQtd.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.qtd", "{0:n2}")})
        Me.txtQtd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.LocationFloat = New DevExpress.Utils.PointFloat(683.0003!, 96.45837!)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtd.SizeF = New System.Drawing.SizeF(84.99957!, 15.0!)
        Me.txtQtd.StylePriority.UseFont = False
        Me.txtQtd.StylePriority.UseTextAlignment = False
        Me.txtQtd.Text = "txtQtd"
        Me.txtQtd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblQuantidade
        '
        Me.lblQuantidade.CanGrow = False
        Me.lblQuantidade.CanShrink = True
        Me.lblQuantidade.Font = New System.Drawing.Font("Arial Narrow", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidade.LocationFloat = New DevExpress.Utils.PointFloat(605.4586!, 96.45837!)
        Me.lblQuantidade.Name = "lblQuantidade"
        Me.lblQuantidade.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQuantidade.SizeF = New System.Drawing.SizeF(77.54169!, 15.0!)
        Me.lblQuantidade.StylePriority.UseFont = False
        Me.lblQuantidade.StylePriority.UseTextAlignment = False
        Me.lblQuantidade.Text = "Quantidade :"
        Me.lblQuantidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.descricao_produto")})
        Me.XrLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(75.49982!, 22.20834!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(300.4168!, 13.9999!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "XrLabel1"
        '
        'XrLabel7
        '
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.CanShrink = True
        Me.XrLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.codigo_produto")})
        Me.XrLabel7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(9.000004!, 22.20834!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(66.49982!, 13.9999!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "XrLabel7"
        '
        'txtCustoTotal
        '
        Me.txtCustoTotal.CanGrow = False
        Me.txtCustoTotal.CanShrink = True
        Me.txtCustoTotal.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalCusto", "{0:R$###,##0.00}")})
        Me.txtCustoTotal.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoTotal.LocationFloat = New DevExpress.Utils.PointFloat(683.0001!, 84.45837!)
        Me.txtCustoTotal.Name = "txtCustoTotal"
        Me.txtCustoTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCustoTotal.SizeF = New System.Drawing.SizeF(109.0!, 12.0!)
        Me.txtCustoTotal.StylePriority.UseFont = False
        Me.txtCustoTotal.StylePriority.UseTextAlignment = False
        Me.txtCustoTotal.Text = "txtCustoTotal"
        Me.txtCustoTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrecoCustoProduto
        '
        Me.lblPrecoCustoProduto.CanGrow = False
        Me.lblPrecoCustoProduto.CanShrink = True
        Me.lblPrecoCustoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCustoProduto.LocationFloat = New DevExpress.Utils.PointFloat(605.4586!, 84.45838!)
        Me.lblPrecoCustoProduto.Name = "lblPrecoCustoProduto"
        Me.lblPrecoCustoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrecoCustoProduto.SizeF = New System.Drawing.SizeF(77.54169!, 12.0!)
        Me.lblPrecoCustoProduto.StylePriority.UseFont = False
        Me.lblPrecoCustoProduto.StylePriority.UseTextAlignment = False
        Me.lblPrecoCustoProduto.Text = "Custo Bruto:"
        Me.lblPrecoCustoProduto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDescricao
        '
        Me.lblDescricao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.LocationFloat = New DevExpress.Utils.PointFloat(75.49982!, 6.20834!)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDescricao.SizeF = New System.Drawing.SizeF(299.8335!, 16.0!)
        Me.lblDescricao.StylePriority.UseFont = False
        Me.lblDescricao.Text = "Descrição"
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.LocationFloat = New DevExpress.Utils.PointFloat(9.000004!, 6.208324!)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodigoProduto.SizeF = New System.Drawing.SizeF(66.0!, 16.0!)
        Me.lblCodigoProduto.StylePriority.UseFont = False
        Me.lblCodigoProduto.Text = "Código"
        '
        'subReportProducaoProdutoInsumos
        '
        Me.subReportProducaoProdutoInsumos.Id = 0
        Me.subReportProducaoProdutoInsumos.LocationFloat = New DevExpress.Utils.PointFloat(12.0!, 41.99999!)
        Me.subReportProducaoProdutoInsumos.Name = "subReportProducaoProdutoInsumos"
        Me.subReportProducaoProdutoInsumos.SizeF = New System.Drawing.SizeF(793.0!, 38.08335!)
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(375.9166!, 6.208356!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(101.8336!, 16.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Nº da Produção"
        '
        'Perda
        '
        Me.Perda.Description = "Perda"
        Me.Perda.Name = "Perda"
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel9, Me.XrLine1, Me.picLogo, Me.lblDataImpressao, Me.lblOperador, Me.XrLabel5, Me.XrLabel3, Me.XrLabel2, Me.lblFichaTecnica})
        Me.TopMargin.HeightF = 164.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DataImpressao, "Text", "")})
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(215.23!, 59.99998!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(225.75!, 23.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "XrLabel1"
        '
        'DataImpressao
        '
        Me.DataImpressao.Description = "DataImpressao"
        Me.DataImpressao.Name = "DataImpressao"
        '
        'XrLine1
        '
        Me.XrLine1.LineWidth = 2
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.999999!, 149.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(800.83!, 15.0!)
        '
        'picLogo
        '
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(6.0!, 37.0!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(100.0!, 112.0!)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'lblDataImpressao
        '
        Me.lblDataImpressao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataImpressao.LocationFloat = New DevExpress.Utils.PointFloat(114.6!, 60.0!)
        Me.lblDataImpressao.Name = "lblDataImpressao"
        Me.lblDataImpressao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataImpressao.SizeF = New System.Drawing.SizeF(100.63!, 23.0!)
        Me.lblDataImpressao.StylePriority.UseFont = False
        Me.lblDataImpressao.Text = "Data Impressão:"
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.LocationFloat = New DevExpress.Utils.PointFloat(114.6!, 83.0!)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperador.SizeF = New System.Drawing.SizeF(74.58!, 23.0!)
        Me.lblOperador.StylePriority.UseFont = False
        Me.lblOperador.Text = "Operador:"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(114.6!, 106.5416!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(99.63!, 23.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Nome Empresa:"
        '
        'XrLabel3
        '
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Empresa, "Text", "")})
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(214.23!, 106.5416!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(226.75!, 23.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "XrLabel1"
        '
        'Empresa
        '
        Me.Empresa.Description = "Empresa"
        Me.Empresa.Name = "Empresa"
        '
        'XrLabel2
        '
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.nome_operador")})
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(189.18!, 84.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(251.8!, 22.54163!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "XrLabel2"
        '
        'lblFichaTecnica
        '
        Me.lblFichaTecnica.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFichaTecnica.LocationFloat = New DevExpress.Utils.PointFloat(114.6!, 37.0!)
        Me.lblFichaTecnica.Name = "lblFichaTecnica"
        Me.lblFichaTecnica.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFichaTecnica.SizeF = New System.Drawing.SizeF(211.88!, 23.0!)
        Me.lblFichaTecnica.StylePriority.UseFont = False
        Me.lblFichaTecnica.Text = "Produção"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 13.54167!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtVersao
        '
        Me.txtVersao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersao.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.87505!)
        Me.txtVersao.Name = "txtVersao"
        Me.txtVersao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtVersao.SizeF = New System.Drawing.SizeF(681.8718!, 16.0!)
        Me.txtVersao.StylePriority.UseFont = False
        Me.txtVersao.Text = "Gw"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.Format = "Pag.:{0}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(681.8718!, 17.00002!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.Number
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(68.75006!, 16.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo2.Format = "de {0}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(750.6218!, 17.00002!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.Total
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(51.20819!, 16.0!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine4, Me.txtVersao, Me.XrPageInfo1, Me.XrPageInfo2})
        Me.PageFooter.HeightF = 35.41667!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLine4
        '
        Me.XrLine4.LineWidth = 2
        Me.XrLine4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.SizeF = New System.Drawing.SizeF(805.83!, 14.0!)
        '
        'TotalPrecoVenda
        '
        Me.TotalPrecoVenda.DataMember = "gw_estoque_fichatecnica"
        Me.TotalPrecoVenda.Name = "TotalPrecoVenda"
        '
        'TotalCusto
        '
        Me.TotalCusto.DataMember = "gw_estoque_fichatecnica"
        Me.TotalCusto.Name = "TotalCusto"
        '
        'TotalLiquido
        '
        Me.TotalLiquido.DataMember = "gw_estoque_fichatecnica"
        Me.TotalLiquido.Expression = "[TotalPrecoVenda] - [TotalCusto]"
        Me.TotalLiquido.Name = "TotalLiquido"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.EndBand = Me.Detail
        Me.XrCrossBandBox1.EndPointFloat = New DevExpress.Utils.PointFloat(6.08333!, 40.37491!)
        Me.XrCrossBandBox1.LocationFloat = New DevExpress.Utils.PointFloat(6.08333!, 4.124991!)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.Detail
        Me.XrCrossBandBox1.StartPointFloat = New DevExpress.Utils.PointFloat(6.08333!, 4.124991!)
        Me.XrCrossBandBox1.WidthF = 474.6668!
        '
        'MargemLucro
        '
        Me.MargemLucro.DataMember = "gw_estoque_fichatecnica"
        Me.MargemLucro.Name = "MargemLucro"
        '
        'cbbTotais
        '
        Me.cbbTotais.EndBand = Me.Detail
        Me.cbbTotais.EndPointFloat = New DevExpress.Utils.PointFloat(603.0!, 115.1666!)
        Me.cbbTotais.LocationFloat = New DevExpress.Utils.PointFloat(603.0!, 82.37505!)
        Me.cbbTotais.Name = "cbbTotais"
        Me.cbbTotais.StartBand = Me.Detail
        Me.cbbTotais.StartPointFloat = New DevExpress.Utils.PointFloat(603.0!, 82.37505!)
        Me.cbbTotais.WidthF = 191.5414!
        '
        'opcaoPerda
        '
        Me.opcaoPerda.DataMember = "gw_estoque_fichatecnica"
        Me.opcaoPerda.Expression = "Iif([opcao_perda] = 0,   '% ', [und_master])"
        Me.opcaoPerda.Name = "opcaoPerda"
        '
        'CustoLiquido
        '
        Me.CustoLiquido.DataMember = "gw_estoque_fichatecnica"
        Me.CustoLiquido.Name = "CustoLiquido"
        '
        'numeroProducao
        '
        Me.numeroProducao.Description = "numeroProducao"
        Me.numeroProducao.Name = "numeroProducao"
        Me.numeroProducao.Type = GetType(Integer)
        Me.numeroProducao.ValueInfo = "0"
        '
        'cbbQuantidade
        '
        Me.cbbQuantidade.EndBand = Me.Detail
        Me.cbbQuantidade.EndPointFloat = New DevExpress.Utils.PointFloat(604.0!, 115.0!)
        Me.cbbQuantidade.LocationFloat = New DevExpress.Utils.PointFloat(604.0!, 95.83334!)
        Me.cbbQuantidade.Name = "cbbQuantidade"
        Me.cbbQuantidade.StartBand = Me.Detail
        Me.cbbQuantidade.StartPointFloat = New DevExpress.Utils.PointFloat(604.0!, 95.83334!)
        Me.cbbQuantidade.WidthF = 189.5!
        '
        'relatorio_estoque_producao_produto
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.TotalPrecoVenda, Me.TotalCusto, Me.TotalLiquido, Me.MargemLucro, Me.opcaoPerda, Me.CustoLiquido})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.cbbQuantidade, Me.cbbTotais, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(22, 22, 164, 14)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Empresa, Me.DataImpressao, Me.Perda, Me.numeroProducao})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents lblFichaTecnica As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataImpressao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents subReportProducaoProdutoInsumos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents lblDescricao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrecoCustoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Empresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DataImpressao As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents txtVersao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Perda As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents txtCustoTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalPrecoVenda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalCusto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents MargemLucro As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents cbbTotais As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents opcaoPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CustoLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQuantidade As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents numeroProducao As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUnd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents cbbQuantidade As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
