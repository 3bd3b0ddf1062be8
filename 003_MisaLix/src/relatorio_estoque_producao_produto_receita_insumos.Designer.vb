<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_estoque_producao_produto_receita_insumos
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtQtdBrutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescricaoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUnidadeVenda = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.lblQtdProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblDescricaoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUnidadeVendaProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValorUnitario = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Custo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.QtdLiquida = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorCustoLiquido = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.Perda_Qtd = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Perda_Perc = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalQtdPerda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalPercPerda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalValorPerda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.TotalCustoBruto = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtQtdBrutoInsumo, Me.txtCodigoProdutoInsumo, Me.txtDescricaoProdutoInsumo, Me.txtUnidadeVenda})
        Me.Detail.HeightF = 14.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtQtdBrutoInsumo
        '
        Me.txtQtdBrutoInsumo.CanGrow = False
        Me.txtQtdBrutoInsumo.CanShrink = True
        Me.txtQtdBrutoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.qtd", "{0:n3}")})
        Me.txtQtdBrutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdBrutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(657.0001!, 0.9999911!)
        Me.txtQtdBrutoInsumo.Name = "txtQtdBrutoInsumo"
        Me.txtQtdBrutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtQtdBrutoInsumo.SizeF = New System.Drawing.SizeF(89.13!, 12.0!)
        Me.txtQtdBrutoInsumo.StylePriority.UseFont = False
        Me.txtQtdBrutoInsumo.StylePriority.UsePadding = False
        Me.txtQtdBrutoInsumo.StylePriority.UseTextAlignment = False
        Me.txtQtdBrutoInsumo.Text = "txtQtdBrutoInsumo"
        Me.txtQtdBrutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtCodigoProdutoInsumo
        '
        Me.txtCodigoProdutoInsumo.CanGrow = False
        Me.txtCodigoProdutoInsumo.CanShrink = True
        Me.txtCodigoProdutoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.codigo_insumo")})
        Me.txtCodigoProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(7.999966!, 0.9999914!)
        Me.txtCodigoProdutoInsumo.Name = "txtCodigoProdutoInsumo"
        Me.txtCodigoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtCodigoProdutoInsumo.SizeF = New System.Drawing.SizeF(38.0!, 12.0!)
        Me.txtCodigoProdutoInsumo.StylePriority.UseFont = False
        Me.txtCodigoProdutoInsumo.StylePriority.UsePadding = False
        Me.txtCodigoProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.txtCodigoProdutoInsumo.Text = "txtCodigoProdutoInsumo"
        Me.txtCodigoProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'txtDescricaoProdutoInsumo
        '
        Me.txtDescricaoProdutoInsumo.CanGrow = False
        Me.txtDescricaoProdutoInsumo.CanShrink = True
        Me.txtDescricaoProdutoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.descricao_insumo")})
        Me.txtDescricaoProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(50.99995!, 0.9999914!)
        Me.txtDescricaoProdutoInsumo.Name = "txtDescricaoProdutoInsumo"
        Me.txtDescricaoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtDescricaoProdutoInsumo.SizeF = New System.Drawing.SizeF(603.0001!, 12.0!)
        Me.txtDescricaoProdutoInsumo.StylePriority.UseFont = False
        Me.txtDescricaoProdutoInsumo.StylePriority.UsePadding = False
        Me.txtDescricaoProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.txtDescricaoProdutoInsumo.Text = "txtDescricaoProdutoInsumo"
        Me.txtDescricaoProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.CanGrow = False
        Me.txtUnidadeVenda.CanShrink = True
        Me.txtUnidadeVenda.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.und_vendainsumo")})
        Me.txtUnidadeVenda.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeVenda.LocationFloat = New DevExpress.Utils.PointFloat(751.1299!, 0.9999911!)
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtUnidadeVenda.SizeF = New System.Drawing.SizeF(39.00003!, 12.0!)
        Me.txtUnidadeVenda.StylePriority.UseFont = False
        Me.txtUnidadeVenda.StylePriority.UsePadding = False
        Me.txtUnidadeVenda.StylePriority.UseTextAlignment = False
        Me.txtUnidadeVenda.Text = "txtUnidadeVenda"
        Me.txtUnidadeVenda.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblQtdProdutoInsumo
        '
        Me.lblQtdProdutoInsumo.CanGrow = False
        Me.lblQtdProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(657.0001!, 19.00001!)
        Me.lblQtdProdutoInsumo.Name = "lblQtdProdutoInsumo"
        Me.lblQtdProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQtdProdutoInsumo.SizeF = New System.Drawing.SizeF(89.13!, 10.0!)
        Me.lblQtdProdutoInsumo.StylePriority.UseFont = False
        Me.lblQtdProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblQtdProdutoInsumo.Text = "Qtd. Bruto."
        Me.lblQtdProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine2
        '
        Me.XrLine2.LineWidth = 2
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.999999!, 30.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(791.13!, 2.0!)
        '
        'lblDescricaoProdutoInsumo
        '
        Me.lblDescricaoProdutoInsumo.CanGrow = False
        Me.lblDescricaoProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(50.99995!, 19.00001!)
        Me.lblDescricaoProdutoInsumo.Name = "lblDescricaoProdutoInsumo"
        Me.lblDescricaoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDescricaoProdutoInsumo.SizeF = New System.Drawing.SizeF(603.0001!, 9.999998!)
        Me.lblDescricaoProdutoInsumo.StylePriority.UseFont = False
        Me.lblDescricaoProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblDescricaoProdutoInsumo.Text = "Descrição"
        Me.lblDescricaoProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'lblCodigoProdutoInsumo
        '
        Me.lblCodigoProdutoInsumo.CanGrow = False
        Me.lblCodigoProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(8.999947!, 19.0!)
        Me.lblCodigoProdutoInsumo.Name = "lblCodigoProdutoInsumo"
        Me.lblCodigoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodigoProdutoInsumo.SizeF = New System.Drawing.SizeF(38.0!, 10.0!)
        Me.lblCodigoProdutoInsumo.StylePriority.UseFont = False
        Me.lblCodigoProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblCodigoProdutoInsumo.Text = "Código"
        Me.lblCodigoProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.lblDescricaoProdutoInsumo, Me.lblCodigoProdutoInsumo, Me.lblUnidadeVendaProdutoInsumo, Me.XrLine2, Me.lblQtdProdutoInsumo})
        Me.PageHeader.HeightF = 32.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(7.999921!, 3.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(72.54167!, 16.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Insumos"
        '
        'lblUnidadeVendaProdutoInsumo
        '
        Me.lblUnidadeVendaProdutoInsumo.CanGrow = False
        Me.lblUnidadeVendaProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeVendaProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(751.13!, 19.00001!)
        Me.lblUnidadeVendaProdutoInsumo.Name = "lblUnidadeVendaProdutoInsumo"
        Me.lblUnidadeVendaProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUnidadeVendaProdutoInsumo.SizeF = New System.Drawing.SizeF(39.00003!, 10.0!)
        Me.lblUnidadeVendaProdutoInsumo.StylePriority.UseFont = False
        Me.lblUnidadeVendaProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblUnidadeVendaProdutoInsumo.Text = "Und. V."
        Me.lblUnidadeVendaProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'ValorUnitario
        '
        Me.ValorUnitario.DataMember = "gw_estoque_fichatecnica"
        Me.ValorUnitario.Expression = "[preco_compra] / [fator]"
        Me.ValorUnitario.Name = "ValorUnitario"
        '
        'Custo
        '
        Me.Custo.DataMember = "gw_estoque_fichatecnica"
        Me.Custo.FieldType = DevExpress.XtraReports.UI.FieldType.Decimal
        Me.Custo.Name = "Custo"
        '
        'QtdLiquida
        '
        Me.QtdLiquida.DataMember = "gw_estoque_fichatecnica"
        Me.QtdLiquida.Name = "QtdLiquida"
        '
        'ValorCustoLiquido
        '
        Me.ValorCustoLiquido.DataMember = "gw_estoque_fichatecnica"
        Me.ValorCustoLiquido.Name = "ValorCustoLiquido"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1})
        Me.ReportFooter.HeightF = 22.58333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLine1
        '
        Me.XrLine1.LineWidth = 2
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(792.13!, 11.0!)
        '
        'Perda_Qtd
        '
        Me.Perda_Qtd.DataMember = "gw_estoque_fichatecnica"
        Me.Perda_Qtd.Name = "Perda_Qtd"
        '
        'Perda_Perc
        '
        Me.Perda_Perc.DataMember = "gw_estoque_fichatecnica"
        Me.Perda_Perc.Name = "Perda_Perc"
        '
        'TotalQtdPerda
        '
        Me.TotalQtdPerda.DataMember = "gw_estoque_fichatecnica"
        Me.TotalQtdPerda.Expression = "[].Sum([Perda_Qtd])"
        Me.TotalQtdPerda.Name = "TotalQtdPerda"
        '
        'TotalPercPerda
        '
        Me.TotalPercPerda.DataMember = "gw_estoque_fichatecnica"
        Me.TotalPercPerda.Expression = "[].Sum([Perda_Perc])"
        Me.TotalPercPerda.Name = "TotalPercPerda"
        '
        'TotalValorPerda
        '
        Me.TotalValorPerda.DataMember = "gw_estoque_fichatecnica"
        Me.TotalValorPerda.Expression = "[].Sum([valor_perda])"
        Me.TotalValorPerda.Name = "TotalValorPerda"
        '
        'TotalCustoBruto
        '
        Me.TotalCustoBruto.DataMember = "gw_estoque_fichatecnica"
        Me.TotalCustoBruto.Expression = "[].Sum([valor_custo])"
        Me.TotalCustoBruto.Name = "TotalCustoBruto"
        '
        'relatorio_estoque_producao_produto_receita_insumos
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.ReportFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.ValorUnitario, Me.Custo, Me.QtdLiquida, Me.ValorCustoLiquido, Me.Perda_Qtd, Me.Perda_Perc, Me.TotalQtdPerda, Me.TotalPercPerda, Me.TotalValorPerda, Me.TotalCustoBruto})
        Me.Margins = New System.Drawing.Printing.Margins(22, 22, 0, 0)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblDescricaoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricaoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQtdProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdBrutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ValorUnitario As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Custo As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents QtdLiquida As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ValorCustoLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents Perda_Qtd As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Perda_Perc As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalQtdPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalPercPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalValorPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TotalCustoBruto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents txtUnidadeVenda As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUnidadeVendaProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
End Class
