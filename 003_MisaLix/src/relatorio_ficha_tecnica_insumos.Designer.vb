<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_ficha_tecnica_insumos
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCustoBruto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtValorUnitario = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdBrutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescricaoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUndCompraProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPrecoCompra = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFatorConversao = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUnidadeVenda = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdLiquidoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtValorPerda = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCustoLiquido = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.lblQtdProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.lblUnidadeVendaProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFatorProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrecoCompraProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUndCompraInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescricaoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorUnitarioProdutoInsumo = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCusto = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValorUnitario = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Custo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.QtdLiquida = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorCustoLiquido = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6, Me.txtCustoBruto, Me.txtValorUnitario, Me.txtQtdBrutoInsumo, Me.txtCodigoProdutoInsumo, Me.txtDescricaoProdutoInsumo, Me.txtUndCompraProdutoInsumo, Me.txtPrecoCompra, Me.txtFatorConversao, Me.txtUnidadeVenda, Me.txtQtdLiquidoInsumo, Me.txtValorPerda, Me.XrLabel8, Me.txtCustoLiquido})
        Me.Detail.HeightF = 14.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.Perda_Qtd", "{0:n3}")})
        Me.XrLabel6.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(511.1249!, 0.9999914!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(46.0!, 12.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "V. Perda"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtCustoBruto
        '
        Me.txtCustoBruto.CanGrow = False
        Me.txtCustoBruto.CanShrink = True
        Me.txtCustoBruto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.valor_custo", "{0:R$###,##0.00}")})
        Me.txtCustoBruto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoBruto.LocationFloat = New DevExpress.Utils.PointFloat(723.1299!, 0.9999914!)
        Me.txtCustoBruto.Name = "txtCustoBruto"
        Me.txtCustoBruto.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtCustoBruto.SizeF = New System.Drawing.SizeF(64.00006!, 12.0!)
        Me.txtCustoBruto.StylePriority.UseFont = False
        Me.txtCustoBruto.StylePriority.UsePadding = False
        Me.txtCustoBruto.StylePriority.UseTextAlignment = False
        Me.txtCustoBruto.Text = "txtCusto"
        Me.txtCustoBruto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtValorUnitario
        '
        Me.txtValorUnitario.CanGrow = False
        Me.txtValorUnitario.CanShrink = True
        Me.txtValorUnitario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.ValorUnitario", "{0:R$###,##0.00}")})
        Me.txtValorUnitario.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorUnitario.LocationFloat = New DevExpress.Utils.PointFloat(336.1249!, 0.9999914!)
        Me.txtValorUnitario.Name = "txtValorUnitario"
        Me.txtValorUnitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtValorUnitario.SizeF = New System.Drawing.SizeF(71.99997!, 12.0!)
        Me.txtValorUnitario.StylePriority.UseFont = False
        Me.txtValorUnitario.StylePriority.UsePadding = False
        Me.txtValorUnitario.StylePriority.UseTextAlignment = False
        Me.txtValorUnitario.Text = "txtValorUnitario"
        Me.txtValorUnitario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtQtdBrutoInsumo
        '
        Me.txtQtdBrutoInsumo.CanGrow = False
        Me.txtQtdBrutoInsumo.CanShrink = True
        Me.txtQtdBrutoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.qtd", "{0:n3}")})
        Me.txtQtdBrutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdBrutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(451.1249!, 0.9999914!)
        Me.txtQtdBrutoInsumo.Name = "txtQtdBrutoInsumo"
        Me.txtQtdBrutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtQtdBrutoInsumo.SizeF = New System.Drawing.SizeF(58.00003!, 12.0!)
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
        Me.txtDescricaoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(49.99994!, 0.9999914!)
        Me.txtDescricaoProdutoInsumo.Name = "txtDescricaoProdutoInsumo"
        Me.txtDescricaoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtDescricaoProdutoInsumo.SizeF = New System.Drawing.SizeF(138.125!, 12.0!)
        Me.txtDescricaoProdutoInsumo.StylePriority.UseFont = False
        Me.txtDescricaoProdutoInsumo.StylePriority.UsePadding = False
        Me.txtDescricaoProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.txtDescricaoProdutoInsumo.Text = "txtDescricaoProdutoInsumo"
        Me.txtDescricaoProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'txtUndCompraProdutoInsumo
        '
        Me.txtUndCompraProdutoInsumo.CanGrow = False
        Me.txtUndCompraProdutoInsumo.CanShrink = True
        Me.txtUndCompraProdutoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.und_insumo")})
        Me.txtUndCompraProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUndCompraProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(263.1249!, 0.9999914!)
        Me.txtUndCompraProdutoInsumo.Name = "txtUndCompraProdutoInsumo"
        Me.txtUndCompraProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtUndCompraProdutoInsumo.SizeF = New System.Drawing.SizeF(39.0!, 12.0!)
        Me.txtUndCompraProdutoInsumo.StylePriority.UseFont = False
        Me.txtUndCompraProdutoInsumo.StylePriority.UsePadding = False
        Me.txtUndCompraProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.txtUndCompraProdutoInsumo.Text = "txtUndCompraProdutoInsumo"
        Me.txtUndCompraProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.CanGrow = False
        Me.txtPrecoCompra.CanShrink = True
        Me.txtPrecoCompra.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.preco_compra", "{0:R$###,##0.00}")})
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.LocationFloat = New DevExpress.Utils.PointFloat(190.1249!, 0.9999914!)
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtPrecoCompra.SizeF = New System.Drawing.SizeF(71.0!, 12.0!)
        Me.txtPrecoCompra.StylePriority.UseFont = False
        Me.txtPrecoCompra.StylePriority.UsePadding = False
        Me.txtPrecoCompra.StylePriority.UseTextAlignment = False
        Me.txtPrecoCompra.Text = "txtPrecoCompra"
        Me.txtPrecoCompra.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtFatorConversao
        '
        Me.txtFatorConversao.CanGrow = False
        Me.txtFatorConversao.CanShrink = True
        Me.txtFatorConversao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.fator", "{0:n2}")})
        Me.txtFatorConversao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatorConversao.LocationFloat = New DevExpress.Utils.PointFloat(304.1249!, 0.9999914!)
        Me.txtFatorConversao.Name = "txtFatorConversao"
        Me.txtFatorConversao.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtFatorConversao.SizeF = New System.Drawing.SizeF(30.0!, 12.0!)
        Me.txtFatorConversao.StylePriority.UseFont = False
        Me.txtFatorConversao.StylePriority.UsePadding = False
        Me.txtFatorConversao.StylePriority.UseTextAlignment = False
        Me.txtFatorConversao.Text = "txtFatorConversao"
        Me.txtFatorConversao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtUnidadeVenda
        '
        Me.txtUnidadeVenda.CanGrow = False
        Me.txtUnidadeVenda.CanShrink = True
        Me.txtUnidadeVenda.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.und_vendainsumo")})
        Me.txtUnidadeVenda.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidadeVenda.LocationFloat = New DevExpress.Utils.PointFloat(410.1249!, 0.9999914!)
        Me.txtUnidadeVenda.Name = "txtUnidadeVenda"
        Me.txtUnidadeVenda.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtUnidadeVenda.SizeF = New System.Drawing.SizeF(39.00003!, 12.0!)
        Me.txtUnidadeVenda.StylePriority.UseFont = False
        Me.txtUnidadeVenda.StylePriority.UsePadding = False
        Me.txtUnidadeVenda.StylePriority.UseTextAlignment = False
        Me.txtUnidadeVenda.Text = "txtUnidadeVenda"
        Me.txtUnidadeVenda.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'txtQtdLiquidoInsumo
        '
        Me.txtQtdLiquidoInsumo.CanGrow = False
        Me.txtQtdLiquidoInsumo.CanShrink = True
        Me.txtQtdLiquidoInsumo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.rendimento_liquido", "{0:n3}")})
        Me.txtQtdLiquidoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdLiquidoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(660.13!, 0.9999914!)
        Me.txtQtdLiquidoInsumo.Name = "txtQtdLiquidoInsumo"
        Me.txtQtdLiquidoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtQtdLiquidoInsumo.SizeF = New System.Drawing.SizeF(61.00006!, 12.0!)
        Me.txtQtdLiquidoInsumo.StylePriority.UseFont = False
        Me.txtQtdLiquidoInsumo.StylePriority.UsePadding = False
        Me.txtQtdLiquidoInsumo.StylePriority.UseTextAlignment = False
        Me.txtQtdLiquidoInsumo.Text = "txtQtdLiquidoInsumo"
        Me.txtQtdLiquidoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtValorPerda
        '
        Me.txtValorPerda.CanGrow = False
        Me.txtValorPerda.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.valor_perda", "{0:R$###,##0.00}")})
        Me.txtValorPerda.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorPerda.LocationFloat = New DevExpress.Utils.PointFloat(609.4583!, 0.9999914!)
        Me.txtValorPerda.Name = "txtValorPerda"
        Me.txtValorPerda.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtValorPerda.SizeF = New System.Drawing.SizeF(46.0!, 12.0!)
        Me.txtValorPerda.StylePriority.UseFont = False
        Me.txtValorPerda.StylePriority.UseTextAlignment = False
        Me.txtValorPerda.Text = "txtValorPerda"
        Me.txtValorPerda.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.Perda_Perc", "{0:0.00%}")})
        Me.XrLabel8.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(559.1249!, 1.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(46.0!, 12.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "P. %"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtCustoLiquido
        '
        Me.txtCustoLiquido.CanGrow = False
        Me.txtCustoLiquido.CanShrink = True
        Me.txtCustoLiquido.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.ValorCustoLiquido")})
        Me.txtCustoLiquido.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustoLiquido.LocationFloat = New DevExpress.Utils.PointFloat(787.1299!, 1.0!)
        Me.txtCustoLiquido.Name = "txtCustoLiquido"
        Me.txtCustoLiquido.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.txtCustoLiquido.SizeF = New System.Drawing.SizeF(20.0!, 12.0!)
        Me.txtCustoLiquido.StylePriority.UseFont = False
        Me.txtCustoLiquido.StylePriority.UsePadding = False
        Me.txtCustoLiquido.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:R$###,##0.00}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.txtCustoLiquido.Summary = XrSummary1
        Me.txtCustoLiquido.Text = "txtCustoLiquido"
        Me.txtCustoLiquido.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtCustoLiquido.Visible = False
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
        Me.lblQtdProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(451.1249!, 19.00001!)
        Me.lblQtdProdutoInsumo.Name = "lblQtdProdutoInsumo"
        Me.lblQtdProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQtdProdutoInsumo.SizeF = New System.Drawing.SizeF(58.0!, 10.0!)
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
        'lblUnidadeVendaProdutoInsumo
        '
        Me.lblUnidadeVendaProdutoInsumo.CanGrow = False
        Me.lblUnidadeVendaProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadeVendaProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(410.1249!, 19.0!)
        Me.lblUnidadeVendaProdutoInsumo.Name = "lblUnidadeVendaProdutoInsumo"
        Me.lblUnidadeVendaProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUnidadeVendaProdutoInsumo.SizeF = New System.Drawing.SizeF(39.00003!, 10.0!)
        Me.lblUnidadeVendaProdutoInsumo.StylePriority.UseFont = False
        Me.lblUnidadeVendaProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblUnidadeVendaProdutoInsumo.Text = "Und. V."
        Me.lblUnidadeVendaProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'lblFatorProdutoInsumo
        '
        Me.lblFatorProdutoInsumo.CanGrow = False
        Me.lblFatorProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatorProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(304.1249!, 19.0!)
        Me.lblFatorProdutoInsumo.Name = "lblFatorProdutoInsumo"
        Me.lblFatorProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFatorProdutoInsumo.SizeF = New System.Drawing.SizeF(30.0!, 10.0!)
        Me.lblFatorProdutoInsumo.StylePriority.UseFont = False
        Me.lblFatorProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblFatorProdutoInsumo.Text = "Fator"
        Me.lblFatorProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrecoCompraProdutoInsumo
        '
        Me.lblPrecoCompraProdutoInsumo.CanGrow = False
        Me.lblPrecoCompraProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompraProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(190.1249!, 19.0!)
        Me.lblPrecoCompraProdutoInsumo.Name = "lblPrecoCompraProdutoInsumo"
        Me.lblPrecoCompraProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrecoCompraProdutoInsumo.SizeF = New System.Drawing.SizeF(71.0!, 10.0!)
        Me.lblPrecoCompraProdutoInsumo.StylePriority.UseFont = False
        Me.lblPrecoCompraProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblPrecoCompraProdutoInsumo.Text = "Preço Compra"
        Me.lblPrecoCompraProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblUndCompraInsumo
        '
        Me.lblUndCompraInsumo.CanGrow = False
        Me.lblUndCompraInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompraInsumo.LocationFloat = New DevExpress.Utils.PointFloat(263.1249!, 19.0!)
        Me.lblUndCompraInsumo.Name = "lblUndCompraInsumo"
        Me.lblUndCompraInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUndCompraInsumo.SizeF = New System.Drawing.SizeF(39.0!, 10.0!)
        Me.lblUndCompraInsumo.StylePriority.UseFont = False
        Me.lblUndCompraInsumo.StylePriority.UseTextAlignment = False
        Me.lblUndCompraInsumo.Text = "Und. C."
        Me.lblUndCompraInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'lblDescricaoProdutoInsumo
        '
        Me.lblDescricaoProdutoInsumo.CanGrow = False
        Me.lblDescricaoProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(50.99995!, 19.00001!)
        Me.lblDescricaoProdutoInsumo.Name = "lblDescricaoProdutoInsumo"
        Me.lblDescricaoProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDescricaoProdutoInsumo.SizeF = New System.Drawing.SizeF(137.125!, 9.999998!)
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
        'lblValorUnitarioProdutoInsumo
        '
        Me.lblValorUnitarioProdutoInsumo.CanGrow = False
        Me.lblValorUnitarioProdutoInsumo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitarioProdutoInsumo.LocationFloat = New DevExpress.Utils.PointFloat(336.1249!, 19.0!)
        Me.lblValorUnitarioProdutoInsumo.Name = "lblValorUnitarioProdutoInsumo"
        Me.lblValorUnitarioProdutoInsumo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorUnitarioProdutoInsumo.SizeF = New System.Drawing.SizeF(71.99997!, 10.0!)
        Me.lblValorUnitarioProdutoInsumo.StylePriority.UseFont = False
        Me.lblValorUnitarioProdutoInsumo.StylePriority.UseTextAlignment = False
        Me.lblValorUnitarioProdutoInsumo.Text = "Valor Unitário"
        Me.lblValorUnitarioProdutoInsumo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.XrLabel5, Me.XrLabel1, Me.XrLabel4, Me.XrLabel3, Me.XrLabel2, Me.lblCusto, Me.lblDescricaoProdutoInsumo, Me.lblCodigoProdutoInsumo, Me.lblValorUnitarioProdutoInsumo, Me.lblUndCompraInsumo, Me.lblPrecoCompraProdutoInsumo, Me.lblFatorProdutoInsumo, Me.lblUnidadeVendaProdutoInsumo, Me.XrLine2, Me.lblQtdProdutoInsumo})
        Me.PageHeader.HeightF = 32.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        '
        'XrLabel7
        '
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(559.1249!, 19.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(46.0!, 10.00001!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "P. %"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(511.1249!, 19.00001!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(46.0!, 10.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "P. Qtd."
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(609.4583!, 19.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(46.0!, 10.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Perda V."
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(723.13!, 18.00001!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(64.0!, 11.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Custo"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel3
        '
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(660.13!, 19.00001!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(61.0!, 10.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Qtd. Liq."
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        'lblCusto
        '
        Me.lblCusto.CanGrow = False
        Me.lblCusto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCusto.LocationFloat = New DevExpress.Utils.PointFloat(784.13!, 18.00001!)
        Me.lblCusto.Name = "lblCusto"
        Me.lblCusto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCusto.SizeF = New System.Drawing.SizeF(20.0!, 11.0!)
        Me.lblCusto.StylePriority.UseFont = False
        Me.lblCusto.StylePriority.UseTextAlignment = False
        Me.lblCusto.Text = "Custo Líquido"
        Me.lblCusto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.lblCusto.Visible = False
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
        Me.Custo.FieldType = DevExpress.XtraReports.UI.FieldType.[Decimal]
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
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel12, Me.XrLine1, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9})
        Me.ReportFooter.HeightF = 22.58333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel12
        '
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.CanShrink = True
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalCustoBruto", "{0:R$###,##0.00}")})
        Me.XrLabel12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(723.1299!, 11.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(64.00006!, 11.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "XrLabel12"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine1
        '
        Me.XrLine1.LineWidth = 2
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(792.13!, 11.0!)
        '
        'XrLabel11
        '
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.CanShrink = True
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalValorPerda", "{0:R$###,##0.00}")})
        Me.XrLabel11.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(609.4584!, 11.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(45.99988!, 11.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "XrLabel11"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.CanShrink = True
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalQtdPerda", "{0:n3}")})
        Me.XrLabel10.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(511.1249!, 11.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(45.99994!, 11.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel9
        '
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.CanShrink = True
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.TotalPercPerda", "{0:0.00%}")})
        Me.XrLabel9.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(559.1249!, 11.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(46.0!, 11.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "XrLabel9"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.XrLabel9.Visible = False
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
        'relatorio_ficha_tecnica_insumos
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
    Friend WithEvents lblUnidadeVendaProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFatorProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrecoCompraProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUndCompraInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescricaoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorUnitarioProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricaoProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUndCompraProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPrecoCompra As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtFatorConversao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUnidadeVenda As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblQtdProdutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdBrutoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents txtValorUnitario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValorUnitario As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCusto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Custo As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents txtCustoLiquido As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdLiquidoInsumo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCustoBruto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents QtdLiquida As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ValorCustoLiquido As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents txtValorPerda As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Perda_Qtd As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Perda_Perc As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalQtdPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalPercPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TotalValorPerda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalCustoBruto As DevExpress.XtraReports.UI.CalculatedField
End Class
