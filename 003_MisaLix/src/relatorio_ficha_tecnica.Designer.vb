<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_ficha_tecnica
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

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMargemLucro = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrecoCustoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorLiquidoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrecoVendaProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescricaoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.subReportFichaTecnicaInsumos = New DevExpress.XtraReports.UI.XRSubreport()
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
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.opcaoPerda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CustoLiquido = New DevExpress.XtraReports.UI.CalculatedField()
        Me.lblRendimentoReceita = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtRendimentoReceita = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUndVendaRendimentoReceita = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtUndVendaRendimentoReceita, Me.txtRendimentoReceita, Me.lblRendimentoReceita, Me.XrLabel13, Me.lblMargemLucro, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.lblPrecoCustoProduto, Me.lblValorLiquidoProduto, Me.lblPrecoVendaProduto, Me.txtDescricaoProduto, Me.txtCodigoProduto, Me.lblDescricao, Me.lblCodigoProduto, Me.subReportFichaTecnicaInsumos})
        Me.Detail.HeightF = 153.5!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.CanShrink = True
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.MargemLucro", "{0:0.00%}")})
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(683.0001!, 121.0834!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(108.9999!, 12.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "txtMargem"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMargemLucro
        '
        Me.lblMargemLucro.CanGrow = False
        Me.lblMargemLucro.CanShrink = True
        Me.lblMargemLucro.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMargemLucro.LocationFloat = New DevExpress.Utils.PointFloat(562.7503!, 121.0834!)
        Me.lblMargemLucro.Name = "lblMargemLucro"
        Me.lblMargemLucro.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMargemLucro.SizeF = New System.Drawing.SizeF(120.25!, 12.0!)
        Me.lblMargemLucro.StylePriority.UseFont = False
        Me.lblMargemLucro.StylePriority.UseTextAlignment = False
        Me.lblMargemLucro.Text = "Margem Lucro %:"
        Me.lblMargemLucro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel12
        '
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.CanShrink = True
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalPrecoVenda", "{0:R$###,##0.00}")})
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(683.0001!, 85.0834!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(109.0001!, 12.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "XrLabel12"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel11
        '
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.CanShrink = True
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalLiquido", "{0:R$###,##0.00}")})
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(682.9999!, 109.0834!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(109.0001!, 12.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "XrLabel11"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.CanShrink = True
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalCusto", "{0:R$###,##0.00}")})
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(683.0001!, 97.0834!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(109.0!, 12.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrecoCustoProduto
        '
        Me.lblPrecoCustoProduto.CanGrow = False
        Me.lblPrecoCustoProduto.CanShrink = True
        Me.lblPrecoCustoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCustoProduto.LocationFloat = New DevExpress.Utils.PointFloat(562.7503!, 97.0834!)
        Me.lblPrecoCustoProduto.Name = "lblPrecoCustoProduto"
        Me.lblPrecoCustoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrecoCustoProduto.SizeF = New System.Drawing.SizeF(120.25!, 12.0!)
        Me.lblPrecoCustoProduto.StylePriority.UseFont = False
        Me.lblPrecoCustoProduto.StylePriority.UseTextAlignment = False
        Me.lblPrecoCustoProduto.Text = "Custo Bruto:"
        Me.lblPrecoCustoProduto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblValorLiquidoProduto
        '
        Me.lblValorLiquidoProduto.CanGrow = False
        Me.lblValorLiquidoProduto.CanShrink = True
        Me.lblValorLiquidoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorLiquidoProduto.LocationFloat = New DevExpress.Utils.PointFloat(562.7501!, 109.0834!)
        Me.lblValorLiquidoProduto.Name = "lblValorLiquidoProduto"
        Me.lblValorLiquidoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorLiquidoProduto.SizeF = New System.Drawing.SizeF(120.25!, 12.0!)
        Me.lblValorLiquidoProduto.StylePriority.UseFont = False
        Me.lblValorLiquidoProduto.StylePriority.UseTextAlignment = False
        Me.lblValorLiquidoProduto.Text = "Lucro:"
        Me.lblValorLiquidoProduto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrecoVendaProduto
        '
        Me.lblPrecoVendaProduto.CanGrow = False
        Me.lblPrecoVendaProduto.CanShrink = True
        Me.lblPrecoVendaProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoVendaProduto.LocationFloat = New DevExpress.Utils.PointFloat(562.7501!, 85.0834!)
        Me.lblPrecoVendaProduto.Name = "lblPrecoVendaProduto"
        Me.lblPrecoVendaProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrecoVendaProduto.SizeF = New System.Drawing.SizeF(120.25!, 12.0!)
        Me.lblPrecoVendaProduto.StylePriority.UseFont = False
        Me.lblPrecoVendaProduto.StylePriority.UseTextAlignment = False
        Me.lblPrecoVendaProduto.Text = "Preço Venda:"
        Me.lblPrecoVendaProduto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.descricao_produtomaster")})
        Me.txtDescricaoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.LocationFloat = New DevExpress.Utils.PointFloat(75.49982!, 22.20834!)
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescricaoProduto.SizeF = New System.Drawing.SizeF(299.8335!, 14.0!)
        Me.txtDescricaoProduto.StylePriority.UseFont = False
        Me.txtDescricaoProduto.Text = "txtDescricaoProduto"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.codigo_produtomaster")})
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.LocationFloat = New DevExpress.Utils.PointFloat(12.99999!, 22.20834!)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigoProduto.SizeF = New System.Drawing.SizeF(60.0!, 14.0!)
        Me.txtCodigoProduto.StylePriority.UseFont = False
        Me.txtCodigoProduto.Text = "txtCodigoProduto"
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
        Me.lblCodigoProduto.LocationFloat = New DevExpress.Utils.PointFloat(13.0!, 6.208324!)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodigoProduto.SizeF = New System.Drawing.SizeF(60.0!, 16.0!)
        Me.lblCodigoProduto.StylePriority.UseFont = False
        Me.lblCodigoProduto.Text = "Código"
        '
        'subReportFichaTecnicaInsumos
        '
        Me.subReportFichaTecnicaInsumos.Id = 0
        Me.subReportFichaTecnicaInsumos.LocationFloat = New DevExpress.Utils.PointFloat(12.0!, 41.99999!)
        Me.subReportFichaTecnicaInsumos.Name = "subReportFichaTecnicaInsumos"
        Me.subReportFichaTecnicaInsumos.SizeF = New System.Drawing.SizeF(793.0!, 38.08335!)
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
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(215.23!, 59.99999!)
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
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(224.75!, 23.0!)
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
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.nome_operador")})
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(191.18!, 84.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(250.79!, 22.54163!)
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
        Me.lblFichaTecnica.Text = "Ficha Técnica"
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
        Me.XrCrossBandBox1.EndPointFloat = New DevExpress.Utils.PointFloat(5.999994!, 38.29158!)
        Me.XrCrossBandBox1.LocationFloat = New DevExpress.Utils.PointFloat(5.999994!, 4.124991!)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.Detail
        Me.XrCrossBandBox1.StartPointFloat = New DevExpress.Utils.PointFloat(5.999994!, 4.124991!)
        Me.XrCrossBandBox1.WidthF = 373.3334!
        '
        'MargemLucro
        '
        Me.MargemLucro.DataMember = "gw_estoque_fichatecnica"
        Me.MargemLucro.Name = "MargemLucro"
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.EndBand = Me.Detail
        Me.XrCrossBandBox2.EndPointFloat = New DevExpress.Utils.PointFloat(559.7501!, 150.4166!)
        Me.XrCrossBandBox2.LocationFloat = New DevExpress.Utils.PointFloat(559.7501!, 82.37504!)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.Detail
        Me.XrCrossBandBox2.StartPointFloat = New DevExpress.Utils.PointFloat(559.7501!, 82.37504!)
        Me.XrCrossBandBox2.WidthF = 235.2499!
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
        'lblRendimentoReceita
        '
        Me.lblRendimentoReceita.CanGrow = False
        Me.lblRendimentoReceita.CanShrink = True
        Me.lblRendimentoReceita.Font = New System.Drawing.Font("Arial Narrow", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRendimentoReceita.LocationFloat = New DevExpress.Utils.PointFloat(562.7503!, 133.0834!)
        Me.lblRendimentoReceita.Name = "lblRendimentoReceita"
        Me.lblRendimentoReceita.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblRendimentoReceita.SizeF = New System.Drawing.SizeF(120.2498!, 15.0!)
        Me.lblRendimentoReceita.StylePriority.UseFont = False
        Me.lblRendimentoReceita.StylePriority.UseTextAlignment = False
        Me.lblRendimentoReceita.Text = "Rendimento Receita :"
        Me.lblRendimentoReceita.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtRendimentoReceita
        '
        Me.txtRendimentoReceita.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.rendimento_receita", "{0:n2}")})
        Me.txtRendimentoReceita.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRendimentoReceita.LocationFloat = New DevExpress.Utils.PointFloat(682.9999!, 133.0834!)
        Me.txtRendimentoReceita.Name = "txtRendimentoReceita"
        Me.txtRendimentoReceita.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.txtRendimentoReceita.SizeF = New System.Drawing.SizeF(85.0!, 15.0!)
        Me.txtRendimentoReceita.StylePriority.UseFont = False
        Me.txtRendimentoReceita.StylePriority.UseTextAlignment = False
        Me.txtRendimentoReceita.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtUndVendaRendimentoReceita
        '
        Me.txtUndVendaRendimentoReceita.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.und_master")})
        Me.txtUndVendaRendimentoReceita.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUndVendaRendimentoReceita.LocationFloat = New DevExpress.Utils.PointFloat(767.9999!, 133.0834!)
        Me.txtUndVendaRendimentoReceita.Name = "txtUndVendaRendimentoReceita"
        Me.txtUndVendaRendimentoReceita.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.txtUndVendaRendimentoReceita.SizeF = New System.Drawing.SizeF(24.00037!, 15.0!)
        Me.txtUndVendaRendimentoReceita.StylePriority.UseFont = False
        Me.txtUndVendaRendimentoReceita.StylePriority.UseTextAlignment = False
        Me.txtUndVendaRendimentoReceita.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'relatorio_ficha_tecnica
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.TotalPrecoVenda, Me.TotalCusto, Me.TotalLiquido, Me.MargemLucro, Me.opcaoPerda, Me.CustoLiquido})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox2, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(22, 22, 164, 14)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Empresa, Me.DataImpressao, Me.Perda})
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
    Friend WithEvents subReportFichaTecnicaInsumos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents lblDescricao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricaoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrecoCustoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorLiquidoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrecoVendaProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Empresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DataImpressao As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents txtVersao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Perda As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalPrecoVenda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalCusto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblMargemLucro As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents MargemLucro As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents opcaoPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CustoLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents txtUndVendaRendimentoReceita As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtRendimentoReceita As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRendimentoReceita As DevExpress.XtraReports.UI.XRLabel
End Class
