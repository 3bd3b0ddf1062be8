<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_gerador_codigo_barras_vertical
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CodabarGenerator1 As DevExpress.XtraPrinting.BarCode.CodabarGenerator = New DevExpress.XtraPrinting.BarCode.CodabarGenerator()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellNome = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CellCodigoBarrras = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrCodigoBarras = New DevExpress.XtraReports.UI.XRBarCode()
        Me.CellNumeroCodigoBarras = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CellValor = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel1})
        Me.Detail.HeightF = 332.625!
        Me.Detail.MultiColumn.ColumnSpacing = 10.0!
        Me.Detail.MultiColumn.ColumnWidth = 355.0!
        Me.Detail.MultiColumn.Layout = DevExpress.XtraPrinting.ColumnLayout.AcrossThenDown
        Me.Detail.MultiColumn.Mode = DevExpress.XtraReports.UI.MultiColumnMode.UseColumnWidth
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel1
        '
        Me.XrPanel1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrPanel1.BorderWidth = 0
        Me.XrPanel1.CanGrow = False
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(200.8333!, 332.625!)
        Me.XrPanel1.StylePriority.UseBorderWidth = False
        '
        'XrTable1
        '
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(3.000005!, 5.000019!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(191.7917!, 321.625!)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellNome, Me.CellCodigoBarrras, Me.CellNumeroCodigoBarras, Me.CellValor})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'CellNome
        '
        Me.CellNome.Angle = 90.0!
        Me.CellNome.BorderWidth = 0
        Me.CellNome.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.descricao")})
        Me.CellNome.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellNome.Name = "CellNome"
        Me.CellNome.StylePriority.UseBorderWidth = False
        Me.CellNome.StylePriority.UseFont = False
        Me.CellNome.StylePriority.UseTextAlignment = False
        Me.CellNome.Text = "CellNome"
        Me.CellNome.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellNome.Weight = 0.78818164011392565R
        '
        'CellCodigoBarrras
        '
        Me.CellCodigoBarrras.Angle = 90.0!
        Me.CellCodigoBarrras.BorderWidth = 0
        Me.CellCodigoBarrras.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrCodigoBarras})
        Me.CellCodigoBarrras.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellCodigoBarrras.Name = "CellCodigoBarrras"
        Me.CellCodigoBarrras.StylePriority.UseBorderWidth = False
        Me.CellCodigoBarrras.StylePriority.UseFont = False
        Me.CellCodigoBarrras.StylePriority.UseTextAlignment = False
        Me.CellCodigoBarrras.Text = "CellCodigoBarrras"
        Me.CellCodigoBarrras.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellCodigoBarrras.Weight = 0.73604178081750416R
        '
        'XrCodigoBarras
        '
        Me.XrCodigoBarras.Alignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrCodigoBarras.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.XrCodigoBarras.BarCodeOrientation = DevExpress.XtraPrinting.BarCode.BarCodeOrientation.RotateLeft
        Me.XrCodigoBarras.BorderWidth = 0
        Me.XrCodigoBarras.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.codigo")})
        Me.XrCodigoBarras.LocationFloat = New DevExpress.Utils.PointFloat(6.437302E-06!, 0.0!)
        Me.XrCodigoBarras.Name = "XrCodigoBarras"
        Me.XrCodigoBarras.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 100.0!)
        Me.XrCodigoBarras.ShowText = False
        Me.XrCodigoBarras.SizeF = New System.Drawing.SizeF(47.05556!, 321.625!)
        Me.XrCodigoBarras.StylePriority.UseBorderWidth = False
        Me.XrCodigoBarras.StylePriority.UseTextAlignment = False
        CodabarGenerator1.StartStopPair = DevExpress.XtraPrinting.BarCode.CodabarStartStopPair.None
        CodabarGenerator1.WideNarrowRatio = 2.0!
        Me.XrCodigoBarras.Symbology = CodabarGenerator1
        Me.XrCodigoBarras.Text = "XrCodigoBarras"
        Me.XrCodigoBarras.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'CellNumeroCodigoBarras
        '
        Me.CellNumeroCodigoBarras.Angle = 90.0!
        Me.CellNumeroCodigoBarras.BorderWidth = 0
        Me.CellNumeroCodigoBarras.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.codigo")})
        Me.CellNumeroCodigoBarras.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellNumeroCodigoBarras.Name = "CellNumeroCodigoBarras"
        Me.CellNumeroCodigoBarras.StylePriority.UseBorderWidth = False
        Me.CellNumeroCodigoBarras.StylePriority.UseFont = False
        Me.CellNumeroCodigoBarras.StylePriority.UseTextAlignment = False
        Me.CellNumeroCodigoBarras.Text = "CellNumeroCodigoBarras"
        Me.CellNumeroCodigoBarras.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellNumeroCodigoBarras.Weight = 0.75276959401193078R
        '
        'CellValor
        '
        Me.CellValor.Angle = 90.0!
        Me.CellValor.BorderWidth = 0
        Me.CellValor.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.valor_venda")})
        Me.CellValor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellValor.Name = "CellValor"
        Me.CellValor.StylePriority.UseBorderWidth = False
        Me.CellValor.StylePriority.UseFont = False
        Me.CellValor.StylePriority.UseTextAlignment = False
        Me.CellValor.Text = "0"
        Me.CellValor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellValor.Weight = 0.72300698505663945R
        '
        'TopMarginBand1
        '
        Me.TopMarginBand1.HeightF = 79.0!
        Me.TopMarginBand1.Name = "TopMarginBand1"
        '
        'BottomMarginBand1
        '
        Me.BottomMarginBand1.HeightF = 0.0!
        Me.BottomMarginBand1.Name = "BottomMarginBand1"
        '
        'relatorio_gerador_codigo_barras_vertical
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(65, 558, 79, 0)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportPrintOptions.DetailCountOnEmptyDataSource = 12
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellNome As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellCodigoBarrras As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellValor As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellNumeroCodigoBarras As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrCodigoBarras As DevExpress.XtraReports.UI.XRBarCode
End Class
