<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_orcamento_produtos
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.pciImagem = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lblDescricao = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblImagem = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lblValorUnitario = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblQtd = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblUnidade = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblSubTotal = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblDesconto = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblAcrescimo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblTotal = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.obs = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lblQtdRodape = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblUndRodape = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblTotalRodape = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblTextoTotalGeral = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalGeral = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoIpi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalIpi = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoTotalManutencao = New DevExpress.XtraReports.UI.XRLabel()
        Me.pcgDetalheCampos = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblManutencaoGwDiaPagamento = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pciImagem, Me.XrTable1})
        Me.Detail.HeightF = 75.41666!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'pciImagem
        '
        Me.pciImagem.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.pciImagem.Name = "pciImagem"
        Me.pciImagem.SizeF = New System.Drawing.SizeF(110.6658!, 69.16664!)
        Me.pciImagem.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'XrTable1
        '
        Me.XrTable1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrTable1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(110.6658!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow4, Me.XrTableRow2, Me.XrTableRow5})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(633.3341!, 69.16664!)
        Me.XrTable1.StylePriority.UseBorders = False
        Me.XrTable1.StylePriority.UseFont = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblDescricao, Me.lblImagem})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'lblDescricao
        '
        Me.lblDescricao.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDescricao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.descricao")})
        Me.lblDescricao.Multiline = True
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.StylePriority.UseBorders = False
        Me.lblDescricao.Text = "lblDescricao"
        Me.lblDescricao.Weight = 2.6108317788565216R
        '
        'lblImagem
        '
        Me.lblImagem.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.imagem")})
        Me.lblImagem.Name = "lblImagem"
        Me.lblImagem.Visible = False
        Me.lblImagem.Weight = 0.244180091277318R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblValorUnitario, Me.lblQtd, Me.lblUnidade, Me.lblSubTotal, Me.lblDesconto, Me.lblAcrescimo, Me.lblTotal})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.valor_unitario", "{0:c2}")})
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.StylePriority.UseTextAlignment = False
        Me.lblValorUnitario.Text = "lblValorUnitario"
        Me.lblValorUnitario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblValorUnitario.Weight = 0.48406952751999405R
        '
        'lblQtd
        '
        Me.lblQtd.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.qtd")})
        Me.lblQtd.Name = "lblQtd"
        Me.lblQtd.StylePriority.UseTextAlignment = False
        Me.lblQtd.Text = "lblQtd"
        Me.lblQtd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblQtd.Weight = 0.32234541152582813R
        '
        'lblUnidade
        '
        Me.lblUnidade.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.und")})
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.StylePriority.UseTextAlignment = False
        Me.lblUnidade.Text = "lblUnidade"
        Me.lblUnidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblUnidade.Weight = 0.17621741111308542R
        '
        'lblSubTotal
        '
        Me.lblSubTotal.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.subtotal", "{0:c2}")})
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.StylePriority.UseTextAlignment = False
        Me.lblSubTotal.Text = "lblSubTotal"
        Me.lblSubTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblSubTotal.Weight = 0.45126197782659233R
        '
        'lblDesconto
        '
        Me.lblDesconto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.desconto", "{0:c2}")})
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.StylePriority.UseTextAlignment = False
        Me.lblDesconto.Text = "lblDesconto"
        Me.lblDesconto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblDesconto.Weight = 0.4081251229673052R
        '
        'lblAcrescimo
        '
        Me.lblAcrescimo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.acrescimo", "{0:c2}")})
        Me.lblAcrescimo.Name = "lblAcrescimo"
        Me.lblAcrescimo.StylePriority.UseTextAlignment = False
        Me.lblAcrescimo.Text = "lblAcrescimo"
        Me.lblAcrescimo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblAcrescimo.Weight = 0.39732461311663975R
        '
        'lblTotal
        '
        Me.lblTotal.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.total_produto", "{0:c2}")})
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.StylePriority.UseTextAlignment = False
        Me.lblTotal.Text = "lblTotal"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblTotal.Weight = 0.6156678060643951R
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.obs})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'obs
        '
        Me.obs.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.obs.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.descricao_produto")})
        Me.obs.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obs.Multiline = True
        Me.obs.Name = "obs"
        Me.obs.StylePriority.UseBorders = False
        Me.obs.StylePriority.UseFont = False
        Me.obs.Text = "obs"
        Me.obs.Weight = 2.85501187013384R
        '
        'XrTableRow5
        '
        Me.XrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblQtdRodape, Me.lblUndRodape, Me.lblTotalRodape})
        Me.XrTableRow5.Name = "XrTableRow5"
        Me.XrTableRow5.Weight = 1.0R
        '
        'lblQtdRodape
        '
        Me.lblQtdRodape.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.qtd")})
        Me.lblQtdRodape.Name = "lblQtdRodape"
        Me.lblQtdRodape.StylePriority.UseTextAlignment = False
        Me.lblQtdRodape.Text = "lblQtdRodape"
        Me.lblQtdRodape.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblQtdRodape.Weight = 1.8420196156509057R
        '
        'lblUndRodape
        '
        Me.lblUndRodape.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.und")})
        Me.lblUndRodape.Name = "lblUndRodape"
        Me.lblUndRodape.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblUndRodape.StylePriority.UsePadding = False
        Me.lblUndRodape.StylePriority.UseTextAlignment = False
        Me.lblUndRodape.Text = "lblUndRodape"
        Me.lblUndRodape.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblUndRodape.Weight = 0.2303218304457828R
        '
        'lblTotalRodape
        '
        Me.lblTotalRodape.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.total_produto", "{0:c2}")})
        Me.lblTotalRodape.Name = "lblTotalRodape"
        Me.lblTotalRodape.Padding = New DevExpress.XtraPrinting.PaddingInfo(20, 0, 0, 0, 100.0!)
        Me.lblTotalRodape.StylePriority.UsePadding = False
        Me.lblTotalRodape.StylePriority.UseTextAlignment = False
        Me.lblTotalRodape.Text = "lblTotalRodape"
        Me.lblTotalRodape.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.lblTotalRodape.Weight = 0.7826704240371506R
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 28.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel1})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("grupo", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending), New DevExpress.XtraReports.UI.GroupField("subgrupo", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WholePage
        Me.GroupHeader1.HeightF = 47.91667!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.subgrupo")})
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(43.99424!, 23.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(245.5605!, 23.0!)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseForeColor = False
        Me.XrLabel2.Text = "XrLabel2"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.grupo")})
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(9.999998!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(268.75!, 23.0!)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseForeColor = False
        Me.XrLabel1.Text = "XrLabel1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3})
        Me.GroupFooter1.GroupUnion = DevExpress.XtraReports.UI.GroupFooterUnion.WithLastDetail
        Me.GroupFooter1.HeightF = 23.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.total_produto")})
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(570.3783!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(173.6217!, 23.0!)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:c2}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel3.Summary = XrSummary1
        Me.XrLabel3.Text = "XrLabel3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.total_produto")})
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(551.6282!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(192.3716!, 23.0!)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:c2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel4.Summary = XrSummary2
        Me.XrLabel4.Text = "XrLabel4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblManutencaoGwDiaPagamento, Me.lblTextoTotalGeral, Me.lblTotalGeral, Me.lblTextoIpi, Me.lblTotalIpi, Me.XrLabel4, Me.lblTextoTotalManutencao})
        Me.ReportFooter.HeightF = 70.04166!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTextoTotalGeral
        '
        Me.lblTextoTotalGeral.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoTotalGeral.LocationFloat = New DevExpress.Utils.PointFloat(319.7772!, 46.0!)
        Me.lblTextoTotalGeral.Name = "lblTextoTotalGeral"
        Me.lblTextoTotalGeral.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoTotalGeral.SizeF = New System.Drawing.SizeF(231.851!, 23.0!)
        Me.lblTextoTotalGeral.StylePriority.UseFont = False
        Me.lblTextoTotalGeral.StylePriority.UseTextAlignment = False
        Me.lblTextoTotalGeral.Text = "Total Geral"
        Me.lblTextoTotalGeral.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTotalGeral
        '
        Me.lblTotalGeral.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.lblTotalGeral.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.total_geral")})
        Me.lblTotalGeral.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalGeral.LocationFloat = New DevExpress.Utils.PointFloat(551.6282!, 45.99997!)
        Me.lblTotalGeral.Name = "lblTotalGeral"
        Me.lblTotalGeral.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalGeral.SizeF = New System.Drawing.SizeF(192.3718!, 23.0!)
        Me.lblTotalGeral.StylePriority.UseBackColor = False
        Me.lblTotalGeral.StylePriority.UseFont = False
        Me.lblTotalGeral.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:c2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.lblTotalGeral.Summary = XrSummary3
        Me.lblTotalGeral.Text = "lblTotalGeral"
        Me.lblTotalGeral.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblTextoIpi
        '
        Me.lblTextoIpi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoIpi.LocationFloat = New DevExpress.Utils.PointFloat(319.7772!, 22.99999!)
        Me.lblTextoIpi.Name = "lblTextoIpi"
        Me.lblTextoIpi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoIpi.SizeF = New System.Drawing.SizeF(231.851!, 23.0!)
        Me.lblTextoIpi.StylePriority.UseFont = False
        Me.lblTextoIpi.StylePriority.UseTextAlignment = False
        Me.lblTextoIpi.Text = "Total Ipi"
        Me.lblTextoIpi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTotalIpi
        '
        Me.lblTotalIpi.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.lblTotalIpi.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_orcamento.valor_ipi")})
        Me.lblTotalIpi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIpi.LocationFloat = New DevExpress.Utils.PointFloat(551.6282!, 22.99999!)
        Me.lblTotalIpi.Name = "lblTotalIpi"
        Me.lblTotalIpi.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalIpi.SizeF = New System.Drawing.SizeF(192.3718!, 23.0!)
        Me.lblTotalIpi.StylePriority.UseBackColor = False
        Me.lblTotalIpi.StylePriority.UseFont = False
        Me.lblTotalIpi.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:c2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.lblTotalIpi.Summary = XrSummary4
        Me.lblTotalIpi.Text = "lblTotalIpi"
        Me.lblTotalIpi.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblTextoTotalManutencao
        '
        Me.lblTextoTotalManutencao.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoTotalManutencao.LocationFloat = New DevExpress.Utils.PointFloat(319.7772!, 0.0!)
        Me.lblTextoTotalManutencao.Name = "lblTextoTotalManutencao"
        Me.lblTextoTotalManutencao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoTotalManutencao.SizeF = New System.Drawing.SizeF(231.851!, 23.0!)
        Me.lblTextoTotalManutencao.StylePriority.UseFont = False
        Me.lblTextoTotalManutencao.StylePriority.UseTextAlignment = False
        Me.lblTextoTotalManutencao.Text = "Total Produto(s)/Serviço(s)"
        Me.lblTextoTotalManutencao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'pcgDetalheCampos
        '
        Me.pcgDetalheCampos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable2})
        Me.pcgDetalheCampos.HeightF = 18.75!
        Me.pcgDetalheCampos.Name = "pcgDetalheCampos"
        '
        'XrTable2
        '
        Me.XrTable2.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.XrTable2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.XrTable2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrTable2.ForeColor = System.Drawing.Color.White
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(110.6658!, 0.0!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow3})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(633.3341!, 15.0!)
        Me.XrTable2.StylePriority.UseBackColor = False
        Me.XrTable2.StylePriority.UseBorderColor = False
        Me.XrTable2.StylePriority.UseFont = False
        Me.XrTable2.StylePriority.UseForeColor = False
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCell2, Me.XrTableCell5, Me.XrTableCell7, Me.XrTableCell4, Me.XrTableCell6, Me.XrTableCell3})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "Valor Unitário"
        Me.XrTableCell1.Weight = 0.5086521806003654R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.StylePriority.UseTextAlignment = False
        Me.XrTableCell2.Text = "Qtd"
        Me.XrTableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell2.Weight = 0.3387152863775673R
        '
        'XrTableCell5
        '
        Me.XrTableCell5.Name = "XrTableCell5"
        Me.XrTableCell5.Text = "Und"
        Me.XrTableCell5.Weight = 0.18516654048466602R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.Text = "SubTotal"
        Me.XrTableCell7.Weight = 0.47417874526841597R
        '
        'XrTableCell4
        '
        Me.XrTableCell4.Name = "XrTableCell4"
        Me.XrTableCell4.Text = "Desconto"
        Me.XrTableCell4.Weight = 0.42885152366693113R
        '
        'XrTableCell6
        '
        Me.XrTableCell6.Name = "XrTableCell6"
        Me.XrTableCell6.Text = "Acréscimo"
        Me.XrTableCell6.Weight = 0.41750179924996234R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "Total"
        Me.XrTableCell3.Weight = 0.6469339243520916R
        '
        'lblManutencaoGwDiaPagamento
        '
        Me.lblManutencaoGwDiaPagamento.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManutencaoGwDiaPagamento.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 22.99999!)
        Me.lblManutencaoGwDiaPagamento.Name = "lblManutencaoGwDiaPagamento"
        Me.lblManutencaoGwDiaPagamento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblManutencaoGwDiaPagamento.SizeF = New System.Drawing.SizeF(743.9998!, 23.0!)
        Me.lblManutencaoGwDiaPagamento.StylePriority.UseFont = False
        Me.lblManutencaoGwDiaPagamento.StylePriority.UseTextAlignment = False
        Me.lblManutencaoGwDiaPagamento.Text = "Total Geral"
        Me.lblManutencaoGwDiaPagamento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblManutencaoGwDiaPagamento.Visible = False
        '
        'rpt_orcamento_produtos
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.GroupHeader1, Me.GroupFooter1, Me.ReportFooter, Me.pcgDetalheCampos})
        Me.Margins = New System.Drawing.Printing.Margins(0, 6, 28, 100)
        Me.PageWidth = 750
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblDescricao As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents obs As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTextoTotalManutencao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoIpi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalIpi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoTotalGeral As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalGeral As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblValorUnitario As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblQtd As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblUnidade As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSubTotal As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblDesconto As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblAcrescimo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents pciImagem As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblImagem As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblQtdRodape As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblTotalRodape As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblUndRodape As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents pcgDetalheCampos As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblManutencaoGwDiaPagamento As DevExpress.XtraReports.UI.XRLabel
End Class
