''' <summary>
''' Designer-maintained layout. Row fields bind to gw_estoque_inventario, while txtFator and
''' txtPrecoCompra bind to gw_produto, so the data source must supply both tables under those names.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class relatorio_estoque_inventario_itens
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless the designer adds non-visual components, so the check
        ' avoids a null dereference.
        If disposing AndAlso components IsNot Nothing Then
            ' Dispose on the container also disposes each component it holds, and this runs only
            ' on an explicit Dispose call, not from a finalizer.
            components.Dispose()
        End If
        ' The base report's own Dispose still runs when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtObsProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtValorUnitario = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFator = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdAtual = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDiferenca = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdAnterior = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPrecoCompra = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSomaQtdAtual = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSomaDiferenca = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSomaQtdAnterior = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorEstoqueAnterior = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorEstoqueAtual = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDiferenca = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFator = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorUnitario = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtObsProduto, Me.txtValorUnitario, Me.txtFator, Me.XrLabel16, Me.txtCodigo, Me.txtQtdAtual, Me.txtDiferenca, Me.txtQtdAnterior, Me.txtPrecoCompra, Me.txtDescricao, Me.XrLine3, Me.XrLabel28})
        Me.Detail.HeightF = 45.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtObsProduto
        '
        Me.txtObsProduto.CanShrink = True
        Me.txtObsProduto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.obs_produto")})
        Me.txtObsProduto.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsProduto.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 18.99999!)
        Me.txtObsProduto.Multiline = True
        Me.txtObsProduto.Name = "txtObsProduto"
        Me.txtObsProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtObsProduto.SizeF = New System.Drawing.SizeF(772.4998!, 17.0!)
        Me.txtObsProduto.StylePriority.UseFont = False
        Me.txtObsProduto.StylePriority.UseTextAlignment = False
        Me.txtObsProduto.Text = "txtObsProduto"
        Me.txtObsProduto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtValorUnitario
        '
        Me.txtValorUnitario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.ValorUnitario", "{0:R$###,##0.00}")})
        Me.txtValorUnitario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorUnitario.LocationFloat = New DevExpress.Utils.PointFloat(350.3701!, 2.0!)
        Me.txtValorUnitario.Name = "txtValorUnitario"
        Me.txtValorUnitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtValorUnitario.SizeF = New System.Drawing.SizeF(55.50494!, 15.0!)
        Me.txtValorUnitario.StylePriority.UseFont = False
        Me.txtValorUnitario.StylePriority.UseTextAlignment = False
        Me.txtValorUnitario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtFator
        '
        Me.txtFator.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.fator_conversao", "{0:n2}")})
        Me.txtFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.LocationFloat = New DevExpress.Utils.PointFloat(311.9117!, 2.0!)
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtFator.SizeF = New System.Drawing.SizeF(36.45837!, 15.0!)
        Me.txtFator.StylePriority.UseFont = False
        Me.txtFator.StylePriority.UseTextAlignment = False
        Me.txtFator.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel16
        '
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.ValorEstoque", "{0:R$###,##0.00}")})
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(693.4998!, 2.0!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(84.00018!, 15.0!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "XrLabel16"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.codigo_produto")})
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.LocationFloat = New DevExpress.Utils.PointFloat(5.00001!, 2.0!)
        Me.txtCodigo.Multiline = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigo.SizeF = New System.Drawing.SizeF(47.33!, 15.0!)
        Me.txtCodigo.StylePriority.UseFont = False
        Me.txtCodigo.StylePriority.UseTextAlignment = False
        Me.txtCodigo.Text = "txtCodigo"
        Me.txtCodigo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtQtdAtual
        '
        Me.txtQtdAtual.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.contada_compra", "{0:#0.##}")})
        Me.txtQtdAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdAtual.LocationFloat = New DevExpress.Utils.PointFloat(486.4598!, 2.0!)
        Me.txtQtdAtual.Name = "txtQtdAtual"
        Me.txtQtdAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtdAtual.SizeF = New System.Drawing.SizeF(76.0!, 15.0!)
        Me.txtQtdAtual.StylePriority.UseFont = False
        Me.txtQtdAtual.StylePriority.UseTextAlignment = False
        Me.txtQtdAtual.Text = "txtQtdAtual"
        Me.txtQtdAtual.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtDiferenca
        '
        Me.txtDiferenca.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.diferenca_compra", "{0:#0.##}")})
        Me.txtDiferenca.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(564.4598!, 2.0!)
        Me.txtDiferenca.Name = "txtDiferenca"
        Me.txtDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDiferenca.SizeF = New System.Drawing.SizeF(76.0!, 15.0!)
        Me.txtDiferenca.StylePriority.UseFont = False
        Me.txtDiferenca.StylePriority.UseTextAlignment = False
        Me.txtDiferenca.Text = "txtDiferenca"
        Me.txtDiferenca.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtQtdAnterior
        '
        Me.txtQtdAnterior.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.qtdanterior_compra", "{0:#0.##}")})
        Me.txtQtdAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdAnterior.LocationFloat = New DevExpress.Utils.PointFloat(408.875!, 2.0!)
        Me.txtQtdAnterior.Name = "txtQtdAnterior"
        Me.txtQtdAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtdAnterior.SizeF = New System.Drawing.SizeF(76.0!, 15.0!)
        Me.txtQtdAnterior.StylePriority.UseFont = False
        Me.txtQtdAnterior.StylePriority.UseTextAlignment = False
        Me.txtQtdAnterior.Text = "txtQtdAnterior"
        Me.txtQtdAnterior.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.preco_compra", "{0:R$ 0.00}")})
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.LocationFloat = New DevExpress.Utils.PointFloat(225.5417!, 2.0!)
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPrecoCompra.SizeF = New System.Drawing.SizeF(84.37!, 15.0!)
        Me.txtPrecoCompra.StylePriority.UseFont = False
        Me.txtPrecoCompra.StylePriority.UseTextAlignment = False
        Me.txtPrecoCompra.Text = "txtPrecoCompra"
        Me.txtPrecoCompra.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtDescricao
        '
        Me.txtDescricao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.descricao_produto")})
        Me.txtDescricao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.LocationFloat = New DevExpress.Utils.PointFloat(53.54166!, 2.0!)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescricao.SizeF = New System.Drawing.SizeF(170.0!, 15.0!)
        Me.txtDescricao.StylePriority.UseFont = False
        Me.txtDescricao.StylePriority.UseTextAlignment = False
        Me.txtDescricao.Text = "txtDescricao"
        Me.txtDescricao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 39.00001!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(776.4998!, 5.999994!)
        '
        'XrLabel28
        '
        Me.XrLabel28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.und_venda", "{0:R$ 0.00}")})
        Me.XrLabel28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(642.4598!, 2.0!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(49.03998!, 15.0!)
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.Text = "XrLabel28"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 9.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 9.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel13, Me.XrLabel18, Me.txtSomaQtdAtual, Me.txtSomaDiferenca, Me.txtSomaQtdAnterior, Me.XrLabel26, Me.XrLabel21, Me.XrLabel20, Me.lblValorEstoqueAnterior, Me.lblValorEstoqueAtual, Me.lblDiferenca, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel14, Me.XrLabel19})
        Me.ReportFooter.HeightF = 109.8333!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel13
        '
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.descricao_estoque")})
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(405.375!, 39.91666!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(213.7917!, 16.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "XrLabel13"
        '
        'XrLabel18
        '
        Me.XrLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoque", "{0:R$###,##0.00}")})
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(685.9998!, 2.916654!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(91.50018!, 16.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "XrLabel18"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtSomaQtdAtual
        '
        Me.txtSomaQtdAtual.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaQtdAtual", "{0:n4}")})
        Me.txtSomaQtdAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaQtdAtual.LocationFloat = New DevExpress.Utils.PointFloat(483.9598!, 2.916656!)
        Me.txtSomaQtdAtual.Name = "txtSomaQtdAtual"
        Me.txtSomaQtdAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaQtdAtual.SizeF = New System.Drawing.SizeF(76.0!, 16.0!)
        Me.txtSomaQtdAtual.StylePriority.UseFont = False
        Me.txtSomaQtdAtual.StylePriority.UseTextAlignment = False
        Me.txtSomaQtdAtual.Text = "txtSomaQtdAtual"
        Me.txtSomaQtdAtual.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaQtdAtual.Visible = False
        '
        'txtSomaDiferenca
        '
        Me.txtSomaDiferenca.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaDiferenca", "{0:n4}")})
        Me.txtSomaDiferenca.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(561.9598!, 2.916656!)
        Me.txtSomaDiferenca.Name = "txtSomaDiferenca"
        Me.txtSomaDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaDiferenca.SizeF = New System.Drawing.SizeF(76.0!, 16.0!)
        Me.txtSomaDiferenca.StylePriority.UseFont = False
        Me.txtSomaDiferenca.StylePriority.UseTextAlignment = False
        Me.txtSomaDiferenca.Text = "/"
        Me.txtSomaDiferenca.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaDiferenca.Visible = False
        '
        'txtSomaQtdAnterior
        '
        Me.txtSomaQtdAnterior.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaQtdAnterior", "{0:n4}")})
        Me.txtSomaQtdAnterior.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaQtdAnterior.LocationFloat = New DevExpress.Utils.PointFloat(405.375!, 2.916656!)
        Me.txtSomaQtdAnterior.Name = "txtSomaQtdAnterior"
        Me.txtSomaQtdAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaQtdAnterior.SizeF = New System.Drawing.SizeF(77.0!, 16.0!)
        Me.txtSomaQtdAnterior.StylePriority.UseFont = False
        Me.txtSomaQtdAnterior.StylePriority.UseTextAlignment = False
        Me.txtSomaQtdAnterior.Text = "txtSomaQtdAnterior"
        Me.txtSomaQtdAnterior.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaQtdAnterior.Visible = False
        '
        'XrLabel26
        '
        Me.XrLabel26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoqueAnterior", "{0:R$###,##0.00}")})
        Me.XrLabel26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 72.91666!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(141.0!, 16.0!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.StylePriority.UseTextAlignment = False
        Me.XrLabel26.Text = "XrLabel26"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel21
        '
        Me.XrLabel21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoqueAtual", "{0:R$###,##0.00}")})
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(164.0417!, 72.91666!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(123.0833!, 16.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "XrLabel21"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorDiferenca", "{0:R$###,##0.00}")})
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(309.0!, 72.91666!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(123.08!, 16.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "XrLabel20"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblValorEstoqueAnterior
        '
        Me.lblValorEstoqueAnterior.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorEstoqueAnterior.LocationFloat = New DevExpress.Utils.PointFloat(5.000022!, 57.91666!)
        Me.lblValorEstoqueAnterior.Name = "lblValorEstoqueAnterior"
        Me.lblValorEstoqueAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorEstoqueAnterior.SizeF = New System.Drawing.SizeF(141.0!, 15.0!)
        Me.lblValorEstoqueAnterior.StylePriority.UseFont = False
        Me.lblValorEstoqueAnterior.Text = "Valor Estoque Anterior"
        '
        'lblValorEstoqueAtual
        '
        Me.lblValorEstoqueAtual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorEstoqueAtual.LocationFloat = New DevExpress.Utils.PointFloat(164.0417!, 57.91666!)
        Me.lblValorEstoqueAtual.Name = "lblValorEstoqueAtual"
        Me.lblValorEstoqueAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorEstoqueAtual.SizeF = New System.Drawing.SizeF(123.08!, 15.0!)
        Me.lblValorEstoqueAtual.StylePriority.UseFont = False
        Me.lblValorEstoqueAtual.Text = "Valor Estoque Atual"
        '
        'lblDiferenca
        '
        Me.lblDiferenca.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(309.0!, 57.91666!)
        Me.lblDiferenca.Name = "lblDiferenca"
        Me.lblDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiferenca.SizeF = New System.Drawing.SizeF(123.08!, 15.0!)
        Me.lblDiferenca.StylePriority.UseFont = False
        Me.lblDiferenca.Text = "Diferença"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(5.000011!, 24.91666!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(201.46!, 15.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Nome Operador da Contagem"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(405.375!, 24.91666!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(47.92!, 15.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Setor"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(267.8751!, 24.91666!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(127.08!, 15.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Data da Contagem"
        '
        'XrLabel11
        '
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.nome_operador_contagem")})
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(5.000022!, 39.91666!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(253.4583!, 16.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "XrLabel11"
        '
        'XrLabel12
        '
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.data_contagem", "{0:dd/MM/yyyy}")})
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(267.8751!, 39.91666!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(127.0833!, 16.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "XrLabel12"
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(5.000022!, 90.91666!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(84.54165!, 16.00001!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Observação:"
        '
        'XrLabel19
        '
        Me.XrLabel19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.observacao")})
        Me.XrLabel19.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(89.54168!, 90.91666!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(685.4583!, 16.00002!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.Text = "XrLabel19"
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel1, Me.XrLabel7, Me.XrLabel27, Me.lblFator, Me.lblValorUnitario})
        Me.ReportHeader.HeightF = 19.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(693.4998!, 2.0!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(84.0!, 15.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Valor Estoque"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(564.4598!, 2.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(76.0!, 15.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Diferença"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(486.4598!, 2.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(76.0!, 15.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Qtd. Atual"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(407.875!, 2.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(77.0!, 15.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Qtd. Anterior"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(225.5417!, 2.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(84.37!, 15.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Preço Compra"
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2.5!, 2.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(47.33!, 15.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Código"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(53.54165!, 2.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(170.0!, 15.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Descrição"
        '
        'XrLabel27
        '
        Me.XrLabel27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(642.4598!, 2.0!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(49.03998!, 15.0!)
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.Text = "Unid. V."
        '
        'lblFator
        '
        Me.lblFator.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.LocationFloat = New DevExpress.Utils.PointFloat(311.9117!, 2.0!)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFator.SizeF = New System.Drawing.SizeF(36.45837!, 15.0!)
        Me.lblFator.StylePriority.UseFont = False
        Me.lblFator.Text = "Fator"
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.LocationFloat = New DevExpress.Utils.PointFloat(350.3701!, 2.0!)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorUnitario.SizeF = New System.Drawing.SizeF(55.50494!, 15.0!)
        Me.lblValorUnitario.StylePriority.UseFont = False
        Me.lblValorUnitario.Text = "V. Unit"
        '
        'relatorio_estoque_inventario_itens
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportFooter, Me.ReportHeader})
        Me.Margins = New System.Drawing.Printing.Margins(22, 25, 9, 9)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Printed once per data row; the 45-unit height fits the 15-unit value row at y 2, the note at
    ''' y 19 and the line at y 39.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Printed once after all rows. None of its bound labels set a summary, so the footer computes
    ''' no totals and shows whatever the Soma* columns of gw_estoque_inventario hold.
    ''' </summary>
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sits at x 686, under the XrLabel16 per-row value column at x 693.5, but is 7.5 units wider.
    ''' </summary>
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' These three sum fields start with Visible = False. They stay bound and print only if Visible
    ''' is set to True.
    ''' </summary>
    Friend WithEvents txtSomaQtdAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSomaDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSomaQtdAnterior As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XrLabel26, XrLabel21 and XrLabel20 share x and width with the bold captions at y 57.9, so
    ''' each total prints under its own caption.
    ''' </summary>
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorEstoqueAnterior As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorEstoqueAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' In "dd/MM/yyyy" the slash is replaced by the current culture's date separator.
    ''' </summary>
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Each heading here shares x and width with its Detail field, e.g. lblFator and txtFator at
    ''' 311.9117 wide 36.45837, so moving a column means moving both.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorUnitario As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' "{0:R$###,##0.00}" groups thousands, so 1234.5 prints "R$1,234.50" under a culture with
    ''' comma grouping and period decimals.
    ''' </summary>
    Friend WithEvents txtValorUnitario As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' "{0:n2}" always shows two decimals with grouping, so 1.5 prints "1.50".
    ''' </summary>
    Friend WithEvents txtFator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigo As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The format "{0:#0.##}" shows at most two decimals and drops trailing zeros. For example,
    ''' 12.5 prints "12.5", 3 prints "3", and 0.004 prints "0".
    ''' </summary>
    Friend WithEvents txtQtdAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdAnterior As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' "{0:R$ 0.00}" has no grouping and keeps a space after the prefix, so 1234.5 prints "R$
    ''' 1234.50", unlike the other money columns.
    ''' </summary>
    Friend WithEvents txtPrecoCompra As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Shares x 642.4598 and width 49.04 with the XrLabel27 heading.
    ''' </summary>
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' CanShrink lets this label collapse when a product has no note, which shortens the 45-unit
    ''' row.
    ''' </summary>
    Friend WithEvents txtObsProduto As DevExpress.XtraReports.UI.XRLabel
End Class
