<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class relatorio_exemplo_modelo_etiqueta_vertical
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CellRazao = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CellEndereco = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cellComplemento = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CellBairro = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CellCidade = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel1})
        Me.Detail.HeightF = 365.0!
        Me.Detail.MultiColumn.ColumnSpacing = 10.0!
        Me.Detail.MultiColumn.ColumnWidth = 200.0!
        Me.Detail.MultiColumn.Layout = DevExpress.XtraPrinting.ColumnLayout.AcrossThenDown
        Me.Detail.MultiColumn.Mode = DevExpress.XtraReports.UI.MultiColumnMode.UseColumnWidth
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel1
        '
        Me.XrPanel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel1.BorderWidth = 1
        Me.XrPanel1.CanGrow = False
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(167.0!, 355.4167!)
        Me.XrPanel1.StylePriority.UseBorderWidth = False
        '
        'XrTable1
        '
        Me.XrTable1.BorderWidth = 0
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 10.00001!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(147.0!, 335.4167!)
        Me.XrTable1.StylePriority.UseBorderWidth = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CellRazao, Me.CellEndereco, Me.cellComplemento, Me.CellBairro, Me.CellCidade})
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'CellRazao
        '
        Me.CellRazao.Angle = 90.0!
        Me.CellRazao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_clientes.nome")})
        Me.CellRazao.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellRazao.Name = "CellRazao"
        Me.CellRazao.StylePriority.UseFont = False
        Me.CellRazao.StylePriority.UseTextAlignment = False
        Me.CellRazao.Text = "CellRazao"
        Me.CellRazao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellRazao.Weight = 1.0R
        '
        'CellEndereco
        '
        Me.CellEndereco.Angle = 90.0!
        Me.CellEndereco.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_clientes.enderecoentrega")})
        Me.CellEndereco.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellEndereco.Name = "CellEndereco"
        Me.CellEndereco.StylePriority.UseFont = False
        Me.CellEndereco.StylePriority.UseTextAlignment = False
        Me.CellEndereco.Text = "CellEndereco"
        Me.CellEndereco.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellEndereco.Weight = 0.5R
        '
        'cellComplemento
        '
        Me.cellComplemento.Angle = 90.0!
        Me.cellComplemento.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_clientes.complementoentrega")})
        Me.cellComplemento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cellComplemento.Name = "cellComplemento"
        Me.cellComplemento.StylePriority.UseFont = False
        Me.cellComplemento.StylePriority.UseTextAlignment = False
        Me.cellComplemento.Text = "cellComplemento"
        Me.cellComplemento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.cellComplemento.Weight = 0.5R
        '
        'CellBairro
        '
        Me.CellBairro.Angle = 90.0!
        Me.CellBairro.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_clientes.bairroentrega")})
        Me.CellBairro.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellBairro.Name = "CellBairro"
        Me.CellBairro.StylePriority.UseFont = False
        Me.CellBairro.StylePriority.UseTextAlignment = False
        Me.CellBairro.Text = "CellBairro"
        Me.CellBairro.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellBairro.Weight = 0.5R
        '
        'CellCidade
        '
        Me.CellCidade.Angle = 90.0!
        Me.CellCidade.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_clientes.cidadeentrega")})
        Me.CellCidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CellCidade.Name = "CellCidade"
        Me.CellCidade.StylePriority.UseFont = False
        Me.CellCidade.StylePriority.UseTextAlignment = False
        Me.CellCidade.Text = "CellCidade"
        Me.CellCidade.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.CellCidade.Weight = 0.5R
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
        'relatorio_exemplo_modelo_etiqueta_vertical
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

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents TopMarginBand1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CellRazao As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellEndereco As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellBairro As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cellComplemento As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CellCidade As DevExpress.XtraReports.UI.XRTableCell
End Class
