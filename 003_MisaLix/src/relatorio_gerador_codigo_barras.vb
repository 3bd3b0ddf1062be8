Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

''' <summary>
''' Prints product labels from gw_produto fields: each Detail pass fills one panel with the
''' description, the barcode, the code as text and the sale price. With no data source,
''' DetailCountOnEmptyDataSource still prints 12 bands, one full page.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class relatorio_gerador_codigo_barras
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no non-visual components, so the check
        ' avoids a null call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is set, so the report's bands and controls
        ' are released either way.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Interleaved2of5Generator1 As DevExpress.XtraPrinting.BarCode.Interleaved2of5Generator = New DevExpress.XtraPrinting.BarCode.Interleaved2of5Generator()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellNome = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellCodigoBarras = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrCodigoBarras = New DevExpress.XtraReports.UI.XRBarCode()
        Me.XrTableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellNumeroCodigoBarras = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellValor = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel1})
        Me.Detail.HeightF = 167.0!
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
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(355.0!, 167.0!)
        Me.XrPanel1.StylePriority.UseBorderWidth = False
        '
        'XrTable1
        '
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(5.000007!, 5.000007!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow4, Me.XrTableRow3, Me.XrTableRow2})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(344.0!, 155.0!)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellNome})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'CellNome
        '
        Me.CellNome.BorderWidth = 0
        Me.CellNome.CanGrow = False
        Me.CellNome.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.descricao")})
        Me.CellNome.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellNome.Name = "CellNome"
        Me.CellNome.StylePriority.UseBorderWidth = False
        Me.CellNome.StylePriority.UseFont = False
        Me.CellNome.StylePriority.UseTextAlignment = False
        Me.CellNome.Text = "CellNome"
        Me.CellNome.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellNome.Weight = 1.0R
        '
        'XrTableRow4
        '
        Me.XrTableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellCodigoBarras})
        Me.XrTableRow4.Name = "XrTableRow4"
        Me.XrTableRow4.Weight = 1.0R
        '
        'CellCodigoBarras
        '
        Me.CellCodigoBarras.BorderWidth = 0
        Me.CellCodigoBarras.CanShrink = True
        Me.CellCodigoBarras.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrCodigoBarras})
        Me.CellCodigoBarras.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellCodigoBarras.Name = "CellCodigoBarras"
        Me.CellCodigoBarras.StylePriority.UseBorderWidth = False
        Me.CellCodigoBarras.StylePriority.UseFont = False
        Me.CellCodigoBarras.Text = "CellCodigoBarras"
        Me.CellCodigoBarras.Weight = 1.0R
        '
        'XrCodigoBarras
        '
        Me.XrCodigoBarras.Alignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.XrCodigoBarras.BorderWidth = 0
        Me.XrCodigoBarras.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.codigo")})
        Me.XrCodigoBarras.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrCodigoBarras.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.2500216!)
        Me.XrCodigoBarras.Name = "XrCodigoBarras"
        Me.XrCodigoBarras.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 100.0!)
        Me.XrCodigoBarras.ShowText = False
        Me.XrCodigoBarras.SizeF = New System.Drawing.SizeF(344.0!, 38.5!)
        Me.XrCodigoBarras.StylePriority.UseBorderWidth = False
        Me.XrCodigoBarras.StylePriority.UseFont = False
        Me.XrCodigoBarras.StylePriority.UseTextAlignment = False
        Interleaved2of5Generator1.WideNarrowRatio = 3.0!
        Me.XrCodigoBarras.Symbology = Interleaved2of5Generator1
        Me.XrCodigoBarras.Text = "XrCodigoBarras"
        Me.XrCodigoBarras.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrTableRow3
        '
        Me.XrTableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellNumeroCodigoBarras})
        Me.XrTableRow3.Name = "XrTableRow3"
        Me.XrTableRow3.Weight = 1.0R
        '
        'CellNumeroCodigoBarras
        '
        Me.CellNumeroCodigoBarras.BorderWidth = 0
        Me.CellNumeroCodigoBarras.CanGrow = False
        Me.CellNumeroCodigoBarras.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.codigo")})
        Me.CellNumeroCodigoBarras.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellNumeroCodigoBarras.Name = "CellNumeroCodigoBarras"
        Me.CellNumeroCodigoBarras.StylePriority.UseBorderWidth = False
        Me.CellNumeroCodigoBarras.StylePriority.UseFont = False
        Me.CellNumeroCodigoBarras.StylePriority.UseTextAlignment = False
        Me.CellNumeroCodigoBarras.Text = "CellNumeroCodigoBarras"
        Me.CellNumeroCodigoBarras.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellNumeroCodigoBarras.Weight = 1.0R
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellValor})
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'CellValor
        '
        Me.CellValor.BorderWidth = 0
        Me.CellValor.CanGrow = False
        Me.CellValor.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_produto.valor_venda")})
        Me.CellValor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellValor.Name = "CellValor"
        Me.CellValor.StylePriority.UseBorderWidth = False
        Me.CellValor.StylePriority.UseFont = False
        Me.CellValor.StylePriority.UseTextAlignment = False
        Me.CellValor.Text = "CellValor"
        Me.CellValor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellValor.Weight = 1.0R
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
        'relatorio_gerador_codigo_barras
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMarginBand1, Me.BottomMarginBand1})
        Me.Margins = New System.Drawing.Printing.Margins(65, 0, 79, 0)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportPrintOptions.DetailCountOnEmptyDataSource = 12
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Each label is 355 wide with 10 between columns. After the 65 left margin, two fit across the
    ''' 827-wide page (65+355+10+355=785). Below the 79 top margin, with no bottom margin, 1090
    ''' remains, so six 167-high rows fit: 12 labels a page.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' The panel is fixed at 355 by 167 with CanGrow off, matching the Detail height so every label
    ''' keeps its grid slot.
    ''' </summary>
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' The four rows each weigh 1.0, so they split the 155 height equally: 155 / 4 = 38.75, which
    ''' matches the barcode's 0.25 offset plus 38.5 height.
    ''' </summary>
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' CanGrow is off, so a long description is clipped instead of making the label taller.
    ''' </summary>
    Friend WithEvents CellNome As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellCodigoBarras As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellNumeroCodigoBarras As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellValor As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Bound to the same code as CellNumeroCodigoBarras, with ShowText off so the figures print
    ''' once. Interleaved 2 of 5 encodes digits only.
    ''' </summary>
    Friend WithEvents XrCodigoBarras As DevExpress.XtraReports.UI.XRBarCode
End Class
