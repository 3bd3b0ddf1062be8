<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_estoque_inventario_finalizado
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
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.txtDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPrecoCompra = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdAnterior = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDiferenca = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdAtual = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFator = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtValorUnitario = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblValorUnitario = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFator = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUnidade = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Empresa = New DevExpress.XtraReports.Parameters.Parameter()
        Me.txtDataImpressao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNInventario = New DevExpress.XtraReports.UI.XRLabel()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPrecoCompra = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.txtVersao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValorEstoque = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoqueAnterior = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoqueAtual = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorDiferenca = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoque = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaQtdAnterior = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaQtdAtual = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaDiferenca = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorUnitario = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorDiferenca = New DevExpress.XtraReports.UI.CalculatedField()
        Me.lblTotalValorDiferencas = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalValorDiferenca = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel32, Me.XrLabel30, Me.XrLabel28, Me.XrLine3, Me.txtDescricao, Me.txtPrecoCompra, Me.txtQtdAnterior, Me.txtDiferenca, Me.txtQtdAtual, Me.txtCodigo, Me.XrLabel16, Me.txtFator, Me.txtValorUnitario})
        Me.Detail.HeightF = 36.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel32
        '
        Me.XrLabel32.CanGrow = False
        Me.XrLabel32.CanShrink = True
        Me.XrLabel32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.ValorDiferenca", "{0:R$###,##0.00}")})
        Me.XrLabel32.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(580.6633!, 2.0!)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(66.16821!, 13.0!)
        Me.XrLabel32.StylePriority.UseFont = False
        Me.XrLabel32.StylePriority.UseTextAlignment = False
        Me.XrLabel32.Text = "XrLabel31"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel30
        '
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.CanShrink = True
        Me.XrLabel30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.obs_produto")})
        Me.XrLabel30.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(6.0!, 16.0!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(773.0!, 13.0!)
        Me.XrLabel30.StylePriority.UseFont = False
        Me.XrLabel30.Text = "XrLabel30"
        '
        'XrLabel28
        '
        Me.XrLabel28.CanGrow = False
        Me.XrLabel28.CanShrink = True
        Me.XrLabel28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.und_venda", "{0:R$ 0.00}")})
        Me.XrLabel28.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(647.9598!, 2.0!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(48.03998!, 13.0!)
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.Text = "XrLabel28"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 30.00001!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(779.0!, 5.999994!)
        '
        'txtDescricao
        '
        Me.txtDescricao.CanGrow = False
        Me.txtDescricao.CanShrink = True
        Me.txtDescricao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.descricao_produto")})
        Me.txtDescricao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.LocationFloat = New DevExpress.Utils.PointFloat(50.33002!, 1.999982!)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescricao.SizeF = New System.Drawing.SizeF(132.0!, 13.0!)
        Me.txtDescricao.StylePriority.UseFont = False
        Me.txtDescricao.StylePriority.UseTextAlignment = False
        Me.txtDescricao.Text = "txtDescricao"
        Me.txtDescricao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'txtPrecoCompra
        '
        Me.txtPrecoCompra.CanGrow = False
        Me.txtPrecoCompra.CanShrink = True
        Me.txtPrecoCompra.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.preco_compra", "{0:R$ 0.00}")})
        Me.txtPrecoCompra.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecoCompra.LocationFloat = New DevExpress.Utils.PointFloat(185.0417!, 2.0!)
        Me.txtPrecoCompra.Name = "txtPrecoCompra"
        Me.txtPrecoCompra.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPrecoCompra.SizeF = New System.Drawing.SizeF(75.37001!, 13.0!)
        Me.txtPrecoCompra.StylePriority.UseFont = False
        Me.txtPrecoCompra.StylePriority.UseTextAlignment = False
        Me.txtPrecoCompra.Text = "txtPrecoCompra"
        Me.txtPrecoCompra.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtQtdAnterior
        '
        Me.txtQtdAnterior.CanGrow = False
        Me.txtQtdAnterior.CanShrink = True
        Me.txtQtdAnterior.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.qtdanterior_compra", "{0:#0.####}")})
        Me.txtQtdAnterior.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdAnterior.LocationFloat = New DevExpress.Utils.PointFloat(352.6633!, 2.000032!)
        Me.txtQtdAnterior.Name = "txtQtdAnterior"
        Me.txtQtdAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtdAnterior.SizeF = New System.Drawing.SizeF(75.0!, 12.99997!)
        Me.txtQtdAnterior.StylePriority.UseFont = False
        Me.txtQtdAnterior.StylePriority.UseTextAlignment = False
        Me.txtQtdAnterior.Text = "txtQtdAnterior"
        Me.txtQtdAnterior.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtDiferenca
        '
        Me.txtDiferenca.CanGrow = False
        Me.txtDiferenca.CanShrink = True
        Me.txtDiferenca.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.diferenca_compra", "{0:#0.####}")})
        Me.txtDiferenca.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(504.6633!, 2.0!)
        Me.txtDiferenca.Name = "txtDiferenca"
        Me.txtDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDiferenca.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.txtDiferenca.StylePriority.UseFont = False
        Me.txtDiferenca.StylePriority.UseTextAlignment = False
        Me.txtDiferenca.Text = "txtDiferenca"
        Me.txtDiferenca.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtQtdAtual
        '
        Me.txtQtdAtual.CanGrow = False
        Me.txtQtdAtual.CanShrink = True
        Me.txtQtdAtual.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.contada_compra", "{0:#0.####}")})
        Me.txtQtdAtual.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdAtual.LocationFloat = New DevExpress.Utils.PointFloat(428.6633!, 2.0!)
        Me.txtQtdAtual.Name = "txtQtdAtual"
        Me.txtQtdAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtdAtual.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.txtQtdAtual.StylePriority.UseFont = False
        Me.txtQtdAtual.StylePriority.UseTextAlignment = False
        Me.txtQtdAtual.Text = "txtQtdAtual"
        Me.txtQtdAtual.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.CanGrow = False
        Me.txtCodigo.CanShrink = True
        Me.txtCodigo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.codigo_produto")})
        Me.txtCodigo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.LocationFloat = New DevExpress.Utils.PointFloat(5.00001!, 2.0!)
        Me.txtCodigo.Multiline = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigo.SizeF = New System.Drawing.SizeF(44.33!, 13.0!)
        Me.txtCodigo.StylePriority.UseFont = False
        Me.txtCodigo.StylePriority.UseTextAlignment = False
        Me.txtCodigo.Text = "txtCodigo"
        Me.txtCodigo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.CanShrink = True
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.ValorEstoque", "{0:R$###,##0.00}")})
        Me.XrLabel16.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(696.9998!, 2.000032!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(82.00018!, 12.99997!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "XrLabel16"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtFator
        '
        Me.txtFator.CanGrow = False
        Me.txtFator.CanShrink = True
        Me.txtFator.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.fator_conversao", "{0:n2}")})
        Me.txtFator.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFator.LocationFloat = New DevExpress.Utils.PointFloat(261.4117!, 2.0!)
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtFator.SizeF = New System.Drawing.SizeF(30.45837!, 13.0!)
        Me.txtFator.StylePriority.UseFont = False
        Me.txtFator.StylePriority.UseTextAlignment = False
        Me.txtFator.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtValorUnitario
        '
        Me.txtValorUnitario.CanGrow = False
        Me.txtValorUnitario.CanShrink = True
        Me.txtValorUnitario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.ValorUnitario", "{0:R$###,##0.00}")})
        Me.txtValorUnitario.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorUnitario.LocationFloat = New DevExpress.Utils.PointFloat(293.4117!, 2.000031!)
        Me.txtValorUnitario.Name = "txtValorUnitario"
        Me.txtValorUnitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtValorUnitario.SizeF = New System.Drawing.SizeF(57.50494!, 12.99997!)
        Me.txtValorUnitario.StylePriority.UseFont = False
        Me.txtValorUnitario.StylePriority.UseTextAlignment = False
        Me.txtValorUnitario.Text = "5"
        Me.txtValorUnitario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel31, Me.lblValorUnitario, Me.lblFator, Me.lblUnidade, Me.XrLabel17, Me.txtDataImpressao, Me.XrLabel29, Me.txtNInventario, Me.picLogo, Me.XrLabel25, Me.XrLabel24, Me.XrLabel23, Me.XrLabel22, Me.XrLabel15, Me.XrLine2, Me.XrLabel7, Me.XrLabel1, Me.lblPrecoCompra, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLabel2})
        Me.TopMargin.HeightF = 151.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel31
        '
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.CanShrink = True
        Me.XrLabel31.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(580.6633!, 137.0!)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(66.16821!, 13.0!)
        Me.XrLabel31.StylePriority.UseFont = False
        Me.XrLabel31.Text = "V. Dif."
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.CanGrow = False
        Me.lblValorUnitario.CanShrink = True
        Me.lblValorUnitario.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.LocationFloat = New DevExpress.Utils.PointFloat(293.4117!, 137.0!)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorUnitario.SizeF = New System.Drawing.SizeF(57.50494!, 13.0!)
        Me.lblValorUnitario.StylePriority.UseFont = False
        Me.lblValorUnitario.Text = "V. Unit."
        '
        'lblFator
        '
        Me.lblFator.CanGrow = False
        Me.lblFator.CanShrink = True
        Me.lblFator.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.LocationFloat = New DevExpress.Utils.PointFloat(261.4117!, 137.0!)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFator.SizeF = New System.Drawing.SizeF(30.45837!, 13.0!)
        Me.lblFator.StylePriority.UseFont = False
        Me.lblFator.Text = "Fator"
        '
        'lblUnidade
        '
        Me.lblUnidade.CanGrow = False
        Me.lblUnidade.CanShrink = True
        Me.lblUnidade.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidade.LocationFloat = New DevExpress.Utils.PointFloat(647.96!, 137.0!)
        Me.lblUnidade.Name = "lblUnidade"
        Me.lblUnidade.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblUnidade.SizeF = New System.Drawing.SizeF(48.03998!, 13.0!)
        Me.lblUnidade.StylePriority.UseFont = False
        Me.lblUnidade.Text = "Unid. V."
        '
        'XrLabel17
        '
        Me.XrLabel17.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Empresa, "Text", "")})
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(173.0417!, 108.0!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(253.2501!, 23.00001!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = "XrLabel17"
        '
        'Empresa
        '
        Me.Empresa.Description = "Empresa"
        Me.Empresa.Name = "Empresa"
        '
        'txtDataImpressao
        '
        Me.txtDataImpressao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.datahora", "{0:dd/MM/yyyy}")})
        Me.txtDataImpressao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataImpressao.LocationFloat = New DevExpress.Utils.PointFloat(211.4583!, 62.00002!)
        Me.txtDataImpressao.Name = "txtDataImpressao"
        Me.txtDataImpressao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDataImpressao.SizeF = New System.Drawing.SizeF(227.2084!, 23.0!)
        Me.txtDataImpressao.StylePriority.UseFont = False
        Me.txtDataImpressao.Text = "txtDataImpressao"
        '
        'XrLabel29
        '
        Me.XrLabel29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.nome_operador")})
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(178.0417!, 85.00001!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(253.2501!, 22.99999!)
        Me.XrLabel29.StylePriority.UseFont = False
        Me.XrLabel29.Text = "XrLabel29"
        '
        'txtNInventario
        '
        Me.txtNInventario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.numero_inventario")})
        Me.txtNInventario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNInventario.LocationFloat = New DevExpress.Utils.PointFloat(195.5833!, 38.00001!)
        Me.txtNInventario.Name = "txtNInventario"
        Me.txtNInventario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtNInventario.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.txtNInventario.StylePriority.UseFont = False
        Me.txtNInventario.Text = "txtNInventario"
        '
        'picLogo
        '
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(6.0!, 19.00001!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(100.0!, 100.0!)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'XrLabel25
        '
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(114.4583!, 62.00001!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(97.00002!, 23.0!)
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.Text = "Data Inventário:"
        '
        'XrLabel24
        '
        Me.XrLabel24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(114.4583!, 85.00004!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(63.5834!, 22.99999!)
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.Text = "Operador:"
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(114.4583!, 108.0!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(58.5834!, 23.00001!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.Text = "Empresa:"
        '
        'XrLabel22
        '
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(114.4583!, 39.00001!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(80.62511!, 23.0!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = "Inventário Nº: "
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(114.4583!, 15.00001!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(211.875!, 23.0!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "Lista de Produtos de Inventário"
        '
        'XrLine2
        '
        Me.XrLine2.LineWidth = 2
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 132.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(780.0!, 5.0!)
        '
        'XrLabel7
        '
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.CanShrink = True
        Me.XrLabel7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(50.33002!, 137.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(132.0!, 13.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Descrição"
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.CanShrink = True
        Me.XrLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(5.00002!, 137.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(44.33!, 13.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Código"
        '
        'lblPrecoCompra
        '
        Me.lblPrecoCompra.CanGrow = False
        Me.lblPrecoCompra.CanShrink = True
        Me.lblPrecoCompra.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrecoCompra.LocationFloat = New DevExpress.Utils.PointFloat(184.0417!, 137.0!)
        Me.lblPrecoCompra.Name = "lblPrecoCompra"
        Me.lblPrecoCompra.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPrecoCompra.SizeF = New System.Drawing.SizeF(76.37001!, 13.0!)
        Me.lblPrecoCompra.StylePriority.UseFont = False
        Me.lblPrecoCompra.Text = "Preço Compra"
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.CanShrink = True
        Me.XrLabel5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(352.6633!, 137.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Qtd. Anterior"
        '
        'XrLabel4
        '
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.CanShrink = True
        Me.XrLabel4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(428.6633!, 137.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Qtd. Atual"
        '
        'XrLabel3
        '
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.CanShrink = True
        Me.XrLabel3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(504.6633!, 137.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Diferença"
        '
        'XrLabel2
        '
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.CanShrink = True
        Me.XrLabel2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(697.0!, 137.0!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(82.0!, 13.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Valor Estoque"
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.XrPageInfo1, Me.txtVersao, Me.XrPageInfo2})
        Me.BottomMargin.HeightF = 31.50002!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine1
        '
        Me.XrLine1.LineWidth = 2
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 1.499985!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(780.0!, 10.0!)
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.Format = "Pag.:{0}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(656.2499!, 14.50002!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(68.75006!, 16.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtVersao
        '
        Me.txtVersao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersao.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 14.50002!)
        Me.txtVersao.Name = "txtVersao"
        Me.txtVersao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtVersao.SizeF = New System.Drawing.SizeF(646.2499!, 16.0!)
        Me.txtVersao.StylePriority.UseFont = False
        Me.txtVersao.Text = "Gw"
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo2.Format = "de {0}"
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(728.7918!, 14.49995!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.Total
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(51.20819!, 16.0!)
        Me.XrPageInfo2.StylePriority.UseFont = False
        Me.XrPageInfo2.StylePriority.UseTextAlignment = False
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalValorDiferencas, Me.XrLabel19, Me.XrLabel14, Me.XrLabel18, Me.txtSomaQtdAtual, Me.txtSomaDiferenca, Me.txtSomaQtdAnterior, Me.XrLabel26, Me.XrLabel21, Me.XrLabel20, Me.lblValorEstoqueAnterior, Me.lblValorEstoqueAtual, Me.lblDiferenca, Me.XrLabel8, Me.XrLabel9, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel13})
        Me.ReportFooter.HeightF = 90.0!
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseTextAlignment = False
        '
        'XrLabel19
        '
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.CanShrink = True
        Me.XrLabel19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.observacao")})
        Me.XrLabel19.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(76.54168!, 76.0!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(702.4583!, 13.0!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.Text = "XrLabel19"
        '
        'XrLabel14
        '
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.CanShrink = True
        Me.XrLabel14.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 76.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(65.54!, 13.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Observação:"
        '
        'XrLabel18
        '
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.CanShrink = True
        Me.XrLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoque", "{0:R$###,##0.00}")})
        Me.XrLabel18.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(697.0!, 0.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(82.0!, 13.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "XrLabel18"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtSomaQtdAtual
        '
        Me.txtSomaQtdAtual.CanGrow = False
        Me.txtSomaQtdAtual.CanShrink = True
        Me.txtSomaQtdAtual.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaQtdAtual", "{0:n4}")})
        Me.txtSomaQtdAtual.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaQtdAtual.LocationFloat = New DevExpress.Utils.PointFloat(428.6633!, 0.0!)
        Me.txtSomaQtdAtual.Name = "txtSomaQtdAtual"
        Me.txtSomaQtdAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaQtdAtual.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.txtSomaQtdAtual.StylePriority.UseFont = False
        Me.txtSomaQtdAtual.StylePriority.UseTextAlignment = False
        Me.txtSomaQtdAtual.Text = "0"
        Me.txtSomaQtdAtual.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaQtdAtual.Visible = False
        '
        'txtSomaDiferenca
        '
        Me.txtSomaDiferenca.CanGrow = False
        Me.txtSomaDiferenca.CanShrink = True
        Me.txtSomaDiferenca.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaDiferenca", "{0:n4}")})
        Me.txtSomaDiferenca.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(504.6633!, 0.0!)
        Me.txtSomaDiferenca.Name = "txtSomaDiferenca"
        Me.txtSomaDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaDiferenca.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.txtSomaDiferenca.StylePriority.UseFont = False
        Me.txtSomaDiferenca.StylePriority.UseTextAlignment = False
        Me.txtSomaDiferenca.Text = "/"
        Me.txtSomaDiferenca.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaDiferenca.Visible = False
        '
        'txtSomaQtdAnterior
        '
        Me.txtSomaQtdAnterior.CanGrow = False
        Me.txtSomaQtdAnterior.CanShrink = True
        Me.txtSomaQtdAnterior.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaQtdAnterior", "{0:n4}")})
        Me.txtSomaQtdAnterior.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSomaQtdAnterior.LocationFloat = New DevExpress.Utils.PointFloat(352.6633!, 0.0!)
        Me.txtSomaQtdAnterior.Name = "txtSomaQtdAnterior"
        Me.txtSomaQtdAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSomaQtdAnterior.SizeF = New System.Drawing.SizeF(75.0!, 13.0!)
        Me.txtSomaQtdAnterior.StylePriority.UseFont = False
        Me.txtSomaQtdAnterior.StylePriority.UseTextAlignment = False
        Me.txtSomaQtdAnterior.Text = "txtSomaQtdAnterior"
        Me.txtSomaQtdAnterior.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        Me.txtSomaQtdAnterior.Visible = False
        '
        'XrLabel26
        '
        Me.XrLabel26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoqueAnterior", "{0:R$###,##0.00}")})
        Me.XrLabel26.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(9.999998!, 62.0!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(141.0!, 13.0!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.StylePriority.UseTextAlignment = False
        Me.XrLabel26.Text = "XrLabel26"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel21
        '
        Me.XrLabel21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorEstoqueAtual", "{0:R$###,##0.00}")})
        Me.XrLabel21.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(169.0417!, 62.0!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(123.08!, 13.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "XrLabel21"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.SomaValorDiferenca", "{0:R$###,##0.00}")})
        Me.XrLabel20.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(314.0!, 62.0!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(123.08!, 13.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "XrLabel20"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblValorEstoqueAnterior
        '
        Me.lblValorEstoqueAnterior.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorEstoqueAnterior.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 47.0!)
        Me.lblValorEstoqueAnterior.Name = "lblValorEstoqueAnterior"
        Me.lblValorEstoqueAnterior.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorEstoqueAnterior.SizeF = New System.Drawing.SizeF(141.0!, 13.0!)
        Me.lblValorEstoqueAnterior.StylePriority.UseFont = False
        Me.lblValorEstoqueAnterior.Text = "Valor Estoque Anterior"
        '
        'lblValorEstoqueAtual
        '
        Me.lblValorEstoqueAtual.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorEstoqueAtual.LocationFloat = New DevExpress.Utils.PointFloat(169.0417!, 47.0!)
        Me.lblValorEstoqueAtual.Name = "lblValorEstoqueAtual"
        Me.lblValorEstoqueAtual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblValorEstoqueAtual.SizeF = New System.Drawing.SizeF(123.08!, 13.0!)
        Me.lblValorEstoqueAtual.StylePriority.UseFont = False
        Me.lblValorEstoqueAtual.Text = "Valor Estoque Atual"
        '
        'lblDiferenca
        '
        Me.lblDiferenca.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiferenca.LocationFloat = New DevExpress.Utils.PointFloat(314.0!, 47.0!)
        Me.lblDiferenca.Name = "lblDiferenca"
        Me.lblDiferenca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiferenca.SizeF = New System.Drawing.SizeF(123.08!, 13.0!)
        Me.lblDiferenca.StylePriority.UseFont = False
        Me.lblDiferenca.Text = "Diferença"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 14.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(201.46!, 13.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Nome Operador da Contagem"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(410.375!, 14.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(47.92!, 13.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Setor"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(272.8751!, 14.0!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(127.08!, 13.0!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Data da Contagem"
        '
        'XrLabel11
        '
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.CanShrink = True
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.nome_operador_contagem")})
        Me.XrLabel11.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(10.00002!, 29.0!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(258.46!, 13.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "XrLabel11"
        '
        'XrLabel12
        '
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.CanShrink = True
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.data_contagem", "{0:dd/MM/yyyy}")})
        Me.XrLabel12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(272.8751!, 29.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(127.08!, 13.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "XrLabel12"
        '
        'XrLabel13
        '
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.CanShrink = True
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.descricao_estoque")})
        Me.XrLabel13.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(410.375!, 29.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(213.79!, 13.0!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "XrLabel13"
        '
        'ValorEstoque
        '
        Me.ValorEstoque.DataMember = "gw_estoque_inventario"
        Me.ValorEstoque.Name = "ValorEstoque"
        '
        'SomaValorEstoqueAnterior
        '
        Me.SomaValorEstoqueAnterior.DataMember = "gw_estoque_inventario"
        Me.SomaValorEstoqueAnterior.Name = "SomaValorEstoqueAnterior"
        '
        'SomaValorEstoqueAtual
        '
        Me.SomaValorEstoqueAtual.DataMember = "gw_estoque_inventario"
        Me.SomaValorEstoqueAtual.Expression = "[].Sum([qtdanterior_compra])"
        Me.SomaValorEstoqueAtual.Name = "SomaValorEstoqueAtual"
        '
        'SomaValorDiferenca
        '
        Me.SomaValorDiferenca.DataMember = "gw_estoque_inventario"
        Me.SomaValorDiferenca.Expression = "[].Sum([diferenca_compra])"
        Me.SomaValorDiferenca.Name = "SomaValorDiferenca"
        '
        'SomaValorEstoque
        '
        Me.SomaValorEstoque.DataMember = "gw_estoque_inventario"
        Me.SomaValorEstoque.Name = "SomaValorEstoque"
        '
        'SomaQtdAnterior
        '
        Me.SomaQtdAnterior.DataMember = "gw_estoque_inventario"
        Me.SomaQtdAnterior.Name = "SomaQtdAnterior"
        '
        'SomaQtdAtual
        '
        Me.SomaQtdAtual.DataMember = "gw_estoque_inventario"
        Me.SomaQtdAtual.Name = "SomaQtdAtual"
        '
        'SomaDiferenca
        '
        Me.SomaDiferenca.DataMember = "gw_estoque_inventario"
        Me.SomaDiferenca.Name = "SomaDiferenca"
        '
        'ValorUnitario
        '
        Me.ValorUnitario.DataMember = "gw_estoque_inventario"
        Me.ValorUnitario.Name = "ValorUnitario"
        '
        'ValorDiferenca
        '
        Me.ValorDiferenca.DataMember = "gw_estoque_inventario"
        Me.ValorDiferenca.FieldType = DevExpress.XtraReports.UI.FieldType.[Double]
        Me.ValorDiferenca.Name = "ValorDiferenca"
        '
        'lblTotalValorDiferencas
        '
        Me.lblTotalValorDiferencas.CanGrow = False
        Me.lblTotalValorDiferencas.CanShrink = True
        Me.lblTotalValorDiferencas.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_inventario.TotalValorDiferenca", "{0:R$###,##0.00}")})
        Me.lblTotalValorDiferencas.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalValorDiferencas.LocationFloat = New DevExpress.Utils.PointFloat(580.6633!, 0.0!)
        Me.lblTotalValorDiferencas.Name = "lblTotalValorDiferencas"
        Me.lblTotalValorDiferencas.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblTotalValorDiferencas.SizeF = New System.Drawing.SizeF(66.16821!, 13.0!)
        Me.lblTotalValorDiferencas.StylePriority.UseFont = False
        Me.lblTotalValorDiferencas.StylePriority.UseTextAlignment = False
        Me.lblTotalValorDiferencas.Text = "lblTotalValorDiferencas"
        Me.lblTotalValorDiferencas.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalValorDiferenca
        '
        Me.TotalValorDiferenca.DataMember = "gw_estoque_inventario"
        Me.TotalValorDiferenca.FieldType = DevExpress.XtraReports.UI.FieldType.[Double]
        Me.TotalValorDiferenca.Name = "TotalValorDiferenca"
        '
        'relatorio_estoque_inventario_finalizado
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.ValorEstoque, Me.SomaValorEstoqueAnterior, Me.SomaValorEstoqueAtual, Me.SomaValorDiferenca, Me.SomaValorEstoque, Me.SomaQtdAnterior, Me.SomaQtdAtual, Me.SomaDiferenca, Me.ValorUnitario, Me.ValorDiferenca, Me.TotalValorDiferenca})
        Me.Margins = New System.Drawing.Printing.Margins(22, 25, 151, 32)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Empresa})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPrecoCompra As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdAnterior As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrecoCompra As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDataImpressao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNInventario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValorEstoque As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Empresa As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorEstoqueAnterior As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorEstoqueAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SomaValorEstoqueAnterior As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaValorEstoqueAtual As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaValorDiferenca As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SomaValorEstoque As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents txtSomaQtdAtual As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSomaDiferenca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSomaQtdAnterior As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SomaQtdAnterior As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaQtdAtual As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaDiferenca As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUnidade As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblValorUnitario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtFator As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtValorUnitario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValorUnitario As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents txtVersao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValorDiferenca As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents lblTotalValorDiferencas As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalValorDiferenca As DevExpress.XtraReports.UI.CalculatedField
End Class
