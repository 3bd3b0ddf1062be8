''' <summary>
''' Designer-built report whose columns bind by string to gw_requisicaolancamento, gw_produto,
''' gw_estoque_producaoinsumos and gw_estoque_fichatecnica, so the compiler does not check data
''' member or column renames.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class relatorio_estoque_producao_Insumos_finalizada
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and the field stays Nothing when
        ' the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the report still releases its bands and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblQuantidadeLiquida = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPerdaPercentual = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPerdaQtd = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.codigo_produto_principal = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SomaValorEstoqueAnteriorHistorico = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoqueAtualHistorico = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoqueInformadoHistorico = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorEstoque = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaValorEstoque = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ValorUnitarioVenda = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SomaCustos = New DevExpress.XtraReports.UI.CalculatedField()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SomaQtdUtilizada = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Perda_Qtd = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedField2 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.CalculatedField3 = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblQuantidadeLiquida, Me.lblPerdaPercentual, Me.lblPerdaQtd, Me.XrLabel16, Me.XrLabel12, Me.XrLabel11, Me.XrLabel4, Me.txtCodigo, Me.txtDescricao})
        Me.Detail.HeightF = 12.71!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.Scripts.OnAfterPrint = "Detail_AfterPrint"
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblQuantidadeLiquida
        '
        Me.lblQuantidadeLiquida.CanGrow = False
        Me.lblQuantidadeLiquida.CanShrink = True
        Me.lblQuantidadeLiquida.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.rendimento_liquido", "{0:n3}")})
        Me.lblQuantidadeLiquida.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeLiquida.LocationFloat = New DevExpress.Utils.PointFloat(513.4582!, 0.0!)
        Me.lblQuantidadeLiquida.Name = "lblQuantidadeLiquida"
        Me.lblQuantidadeLiquida.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQuantidadeLiquida.SizeF = New System.Drawing.SizeF(63.0!, 12.0!)
        Me.lblQuantidadeLiquida.StylePriority.UseFont = False
        Me.lblQuantidadeLiquida.StylePriority.UseTextAlignment = False
        Me.lblQuantidadeLiquida.Text = "lblQuantidadeLiquida"
        Me.lblQuantidadeLiquida.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblPerdaPercentual
        '
        Me.lblPerdaPercentual.CanGrow = False
        Me.lblPerdaPercentual.CanShrink = True
        Me.lblPerdaPercentual.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.valor_perda", "{0:R$###,##0.00}")})
        Me.lblPerdaPercentual.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerdaPercentual.LocationFloat = New DevExpress.Utils.PointFloat(448.4583!, 0.0!)
        Me.lblPerdaPercentual.Name = "lblPerdaPercentual"
        Me.lblPerdaPercentual.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPerdaPercentual.SizeF = New System.Drawing.SizeF(62.99994!, 12.0!)
        Me.lblPerdaPercentual.StylePriority.UseFont = False
        Me.lblPerdaPercentual.StylePriority.UseTextAlignment = False
        Me.lblPerdaPercentual.Text = "lblPerdaPercentual"
        Me.lblPerdaPercentual.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblPerdaQtd
        '
        Me.lblPerdaQtd.CanGrow = False
        Me.lblPerdaQtd.CanShrink = True
        Me.lblPerdaQtd.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_fichatecnica.Perda_Qtd", "{0:n3}")})
        Me.lblPerdaQtd.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerdaQtd.LocationFloat = New DevExpress.Utils.PointFloat(384.4583!, 0.0!)
        Me.lblPerdaQtd.Name = "lblPerdaQtd"
        Me.lblPerdaQtd.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPerdaQtd.SizeF = New System.Drawing.SizeF(62.99994!, 12.0!)
        Me.lblPerdaQtd.StylePriority.UseFont = False
        Me.lblPerdaQtd.StylePriority.UseTextAlignment = False
        Me.lblPerdaQtd.Text = "lblPerdaQtd"
        Me.lblPerdaQtd.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel16
        '
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.CanShrink = True
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producaoinsumos.und")})
        Me.XrLabel16.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(578.4582!, 0.001684904!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(46.91821!, 12.0!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "XrLabel16"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.CanShrink = True
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producaoinsumos.custo", "{0:R$###,##0.00}")})
        Me.XrLabel12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(627.3764!, 0.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(73.0!, 12.0!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "XrLabel12"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel11
        '
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.CanShrink = True
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producaoinsumos.qtd", "{0:n3}")})
        Me.XrLabel11.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(307.3333!, 0.001684904!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(75.12491!, 12.0!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "XrLabel11"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.CanShrink = True
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.preco_compra", "{0:R$0.00}")})
        Me.XrLabel4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(232.3333!, 0.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(73.0!, 12.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "XrLabel4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtCodigo
        '
        Me.txtCodigo.CanGrow = False
        Me.txtCodigo.CanShrink = True
        Me.txtCodigo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_requisicaolancamento.codigo_produto")})
        Me.txtCodigo.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.LocationFloat = New DevExpress.Utils.PointFloat(0.999939!, 1.001358E-05!)
        Me.txtCodigo.Multiline = True
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigo.SizeF = New System.Drawing.SizeF(44.3334!, 12.0!)
        Me.txtCodigo.StylePriority.UseFont = False
        Me.txtCodigo.Text = "txtCodigo"
        '
        'txtDescricao
        '
        Me.txtDescricao.CanGrow = False
        Me.txtDescricao.CanShrink = True
        Me.txtDescricao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_requisicaolancamento.descricao_produto")})
        Me.txtDescricao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.LocationFloat = New DevExpress.Utils.PointFloat(47.33334!, 0.0!)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescricao.SizeF = New System.Drawing.SizeF(183.0!, 12.0!)
        Me.txtDescricao.StylePriority.UseFont = False
        Me.txtDescricao.Text = "txtDescricao"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 13.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 8.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel27, Me.XrLabel26, Me.XrLabel25, Me.XrLabel15, Me.XrLabel8, Me.XrLabel3, Me.XrLabel17, Me.XrLabel21, Me.XrLabel20, Me.XrLabel1, Me.XrLabel7, Me.XrLabel9, Me.XrLabel18})
        Me.ReportHeader.HeightF = 47.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel27
        '
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.CanShrink = True
        Me.XrLabel27.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(448.4582!, 34.0!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(63.0!, 12.0!)
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        Me.XrLabel27.Text = "V. Perda"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel26
        '
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.CanShrink = True
        Me.XrLabel26.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(384.4582!, 34.0!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(63.0!, 12.0!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.StylePriority.UseTextAlignment = False
        Me.XrLabel26.Text = "Qtd. Perda"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel25
        '
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.CanShrink = True
        Me.XrLabel25.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(513.4582!, 34.0!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(63.0!, 12.0!)
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.StylePriority.UseTextAlignment = False
        Me.XrLabel25.Text = "Qtd. Liq."
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel15
        '
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.CanShrink = True
        Me.XrLabel15.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(578.4582!, 34.0!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(46.91821!, 12.0!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Unidade"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.CanShrink = True
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_estoque_producao.setor_origem")})
        Me.XrLabel8.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(101.7084!, 0.0!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(206.8749!, 15.0!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "XrLabel8"
        '
        'XrLabel3
        '
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.CanShrink = True
        Me.XrLabel3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(232.3333!, 34.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(73.00002!, 12.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Preço Compra"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel17
        '
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.CanShrink = True
        Me.XrLabel17.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(0.999999!, 17.0!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(164.2083!, 15.0!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = "INSUMOS UTILIZADOS"
        '
        'XrLabel21
        '
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.CanShrink = True
        Me.XrLabel21.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(307.3333!, 34.0!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(75.12491!, 12.0!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "Qtd. Utilizada"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel20
        '
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.CanShrink = True
        Me.XrLabel20.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(627.3764!, 34.0!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(73.0!, 12.0!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "Custo"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.CanShrink = True
        Me.XrLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 34.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(45.33334!, 11.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Código"
        '
        'XrLabel7
        '
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.CanShrink = True
        Me.XrLabel7.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(47.33344!, 34.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(182.9999!, 12.0!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Descrição"
        '
        'XrLabel9
        '
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.CanShrink = True
        Me.XrLabel9.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(101.7083!, 15.0!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Estoque Saída:"
        '
        'XrLabel18
        '
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.CanShrink = True
        Me.XrLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.codigo_produto_principal, "Text", "")})
        Me.XrLabel18.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(378.2917!, 0.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(100.0!, 15.0!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = "XrLabel18"
        Me.XrLabel18.Visible = False
        '
        'codigo_produto_principal
        '
        Me.codigo_produto_principal.Description = "codigo_produto_principal"
        Me.codigo_produto_principal.Name = "codigo_produto_principal"
        Me.codigo_produto_principal.Type = GetType(Integer)
        Me.codigo_produto_principal.ValueInfo = "0"
        '
        'SomaValorEstoqueAnteriorHistorico
        '
        Me.SomaValorEstoqueAnteriorHistorico.Name = "SomaValorEstoqueAnteriorHistorico"
        '
        'SomaValorEstoqueAtualHistorico
        '
        Me.SomaValorEstoqueAtualHistorico.Name = "SomaValorEstoqueAtualHistorico"
        '
        'SomaValorEstoqueInformadoHistorico
        '
        Me.SomaValorEstoqueInformadoHistorico.Name = "SomaValorEstoqueInformadoHistorico"
        '
        'ValorEstoque
        '
        Me.ValorEstoque.Name = "ValorEstoque"
        '
        'SomaValorEstoque
        '
        Me.SomaValorEstoque.Name = "SomaValorEstoque"
        '
        'ValorUnitarioVenda
        '
        Me.ValorUnitarioVenda.Name = "ValorUnitarioVenda"
        '
        'SomaCustos
        '
        Me.SomaCustos.Name = "SomaCustos"
        '
        'XrLabel13
        '
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "SomaCustos", "{0:R$###,##0.00}")})
        Me.XrLabel13.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(627.3764!, 0.0!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(73.0!, 12.0!)
        Me.XrLabel13.StylePriority.UseBorders = False
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "XrLabel13"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(513.4582!, 0.0!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(111.9182!, 12.0!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Total de Custo:"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel14, Me.XrLabel13})
        Me.GroupFooter1.HeightF = 13.83502!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'SomaQtdUtilizada
        '
        Me.SomaQtdUtilizada.Name = "SomaQtdUtilizada"
        '
        'Perda_Qtd
        '
        Me.Perda_Qtd.DataMember = "gw_estoque_fichatecnica"
        Me.Perda_Qtd.Name = "Perda_Qtd"
        '
        'CalculatedField2
        '
        Me.CalculatedField2.DataMember = "gw_estoque_fichatecnica"
        Me.CalculatedField2.Name = "CalculatedField2"
        '
        'CalculatedField3
        '
        Me.CalculatedField3.DataMember = "gw_estoque_fichatecnica"
        Me.CalculatedField3.Name = "CalculatedField3"
        '
        'relatorio_estoque_producao_Insumos_finalizada
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.GroupFooter1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.SomaValorEstoqueAnteriorHistorico, Me.SomaValorEstoqueAtualHistorico, Me.SomaValorEstoqueInformadoHistorico, Me.ValorEstoque, Me.SomaValorEstoque, Me.ValorUnitarioVenda, Me.SomaCustos, Me.SomaQtdUtilizada, Me.Perda_Qtd, Me.CalculatedField2, Me.CalculatedField3})
        Me.Margins = New System.Drawing.Printing.Margins(22, 22, 13, 8)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.codigo_produto_principal})
        Me.ScriptsSource = vbCrLf & "private void Detail_AfterPrint(object sender, System.EventArgs e) {" & vbCrLf & vbCrLf & "}" & vbCrLf
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The OnAfterPrint script names Detail_AfterPrint in ScriptsSource, so renaming either side
    ''' breaks the link.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' TopMargin's height of 13 and BottomMargin's height of 8 match the report Margins (22, 22,
    ''' 13, 8), so change them together.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Multiline is set, but CanGrow is False, so a long code is clipped inside the 12-unit row
    ''' instead of stretching the 12.71-high Detail band.
    ''' </summary>
    Friend WithEvents txtCodigo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDescricao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    ''' <summary>
    ''' Each header label shares its x position and width with the detail label below it (here 0 and
    ''' about 45 over txtCodigo), so move columns in pairs.
    ''' </summary>
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sits at x 0 with the caption "Estoque Saída:", and XrLabel8 starts right after it at
    ''' 101.7084 to show the sector.
    ''' </summary>
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SomaValorEstoqueAnteriorHistorico As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaValorEstoqueAtualHistorico As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaValorEstoqueInformadoHistorico As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ValorEstoque As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SomaValorEstoque As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValorUnitarioVenda As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' preco_compra uses "{0:R$0.00}" with no group separator, so 1234.5 prints as R$1234.50, while
    ''' the custo column uses "###,##0.00".
    ''' </summary>
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Prints gw_estoque_producaoinsumos.qtd with three decimals under the "Qtd. Utilizada" header.
    ''' </summary>
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sits at x 627.3764 with width 73, the same as the footer total XrLabel13, so the total lines
    ''' up under the per-row costs.
    ''' </summary>
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The footer total reads this field by the name "SomaCustos", so a rename must update that
    ''' binding too.
    ''' </summary>
    Friend WithEvents SomaCustos As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Its top border draws the rule above the total, and StylePriority.UseBorders is False so that
    ''' border overrides any style.
    ''' </summary>
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Binds gw_estoque_producao.setor_origem, a data member apart from the four the class summary
    ''' names.
    ''' </summary>
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Integer parameter with a default of "0"; its only binding in this report is to the hidden
    ''' XrLabel18.
    ''' </summary>
    Friend WithEvents codigo_produto_principal As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' Visible is False, so the parameter value it binds is never printed.
    ''' </summary>
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SomaQtdUtilizada As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Shows rendimento_liquido with three decimals, so 1.5 prints as 1.500.
    ''' </summary>
    Friend WithEvents lblQuantidadeLiquida As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The "Qtd. Perda" header XrLabel26 sits above it at x 384.4582 with width 63.
    ''' </summary>
    Friend WithEvents lblPerdaQtd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' lblPerdaQtd reaches this field through "gw_estoque_fichatecnica.Perda_Qtd", so its name and
    ''' DataMember must keep matching that path.
    ''' </summary>
    Friend WithEvents Perda_Qtd As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField2 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField3 As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Binds valor_perda with currency formatting under the "V. Perda" header.
    ''' </summary>
    Friend WithEvents lblPerdaPercentual As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The header sits at 448.4582 and lblPerdaPercentual at 448.4583, so the column stays aligned.
    ''' </summary>
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
End Class
