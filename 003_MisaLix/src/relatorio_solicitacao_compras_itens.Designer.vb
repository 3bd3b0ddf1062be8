<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class relatorio_solicitacao_compras_itens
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrCheckBox1 = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.Reimpressao = New DevExpress.XtraReports.Parameters.Parameter()
        Me.lblQtdEstAnt = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.txtDescricaoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigoProduto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtQtdSolicitaca = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUnidade = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrCheckBox1, Me.lblQtdEstAnt, Me.XrLine3, Me.txtDescricaoProduto, Me.txtCodigoProduto, Me.txtQtdSolicitaca, Me.txtUnidade})
        Me.Detail.HeightF = 23.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.SnapLinePadding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrCheckBox1
        '
        Me.XrCheckBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Reimpressao, "CheckState", "")})
        Me.XrCheckBox1.LocationFloat = New DevExpress.Utils.PointFloat(765.5833!, 0.0!)
        Me.XrCheckBox1.Name = "XrCheckBox1"
        Me.XrCheckBox1.SizeF = New System.Drawing.SizeF(32.41669!, 12.0!)
        Me.XrCheckBox1.Text = "Parameters.Reimpressao"
        Me.XrCheckBox1.Visible = False
        '
        'Reimpressao
        '
        Me.Reimpressao.Description = "Reimpressao"
        Me.Reimpressao.Name = "Reimpressao"
        Me.Reimpressao.Type = GetType(Boolean)
        Me.Reimpressao.ValueInfo = "False"
        '
        'lblQtdEstAnt
        '
        Me.lblQtdEstAnt.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_compras_solicitacao.estoque_venda", "{0:#0.####}")})
        Me.lblQtdEstAnt.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdEstAnt.LocationFloat = New DevExpress.Utils.PointFloat(429.7082!, 0.0!)
        Me.lblQtdEstAnt.Name = "lblQtdEstAnt"
        Me.lblQtdEstAnt.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblQtdEstAnt.SizeF = New System.Drawing.SizeF(136.0!, 12.0!)
        Me.lblQtdEstAnt.StylePriority.UseFont = False
        Me.lblQtdEstAnt.StylePriority.UseTextAlignment = False
        Me.lblQtdEstAnt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(2.0!, 12.0!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(770.0!, 5.0!)
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.CanGrow = False
        Me.txtDescricaoProduto.CanShrink = True
        Me.txtDescricaoProduto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_compras_solicitacao.descricao_produto")})
        Me.txtDescricaoProduto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.LocationFloat = New DevExpress.Utils.PointFloat(68.6665!, 0.0!)
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescricaoProduto.SizeF = New System.Drawing.SizeF(359.0417!, 12.0!)
        Me.txtDescricaoProduto.StylePriority.UseFont = False
        Me.txtDescricaoProduto.Text = "txtDescricaoProduto"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.CanGrow = False
        Me.txtCodigoProduto.CanShrink = True
        Me.txtCodigoProduto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_compras_solicitacao.codigo_produto")})
        Me.txtCodigoProduto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 0.0!)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigoProduto.SizeF = New System.Drawing.SizeF(61.0!, 12.0!)
        Me.txtCodigoProduto.StylePriority.UseFont = False
        Me.txtCodigoProduto.Text = "txtCodigoProduto"
        '
        'txtQtdSolicitaca
        '
        Me.txtQtdSolicitaca.CanGrow = False
        Me.txtQtdSolicitaca.CanShrink = True
        Me.txtQtdSolicitaca.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_compras_solicitacao.qtd", "{0:#0.####}")})
        Me.txtQtdSolicitaca.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdSolicitaca.LocationFloat = New DevExpress.Utils.PointFloat(567.7082!, 0.0!)
        Me.txtQtdSolicitaca.Name = "txtQtdSolicitaca"
        Me.txtQtdSolicitaca.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtQtdSolicitaca.SizeF = New System.Drawing.SizeF(136.17!, 12.0!)
        Me.txtQtdSolicitaca.StylePriority.UseFont = False
        Me.txtQtdSolicitaca.StylePriority.UseTextAlignment = False
        Me.txtQtdSolicitaca.Text = "txtQtdSolicitaca"
        Me.txtQtdSolicitaca.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'txtUnidade
        '
        Me.txtUnidade.CanGrow = False
        Me.txtUnidade.CanShrink = True
        Me.txtUnidade.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_compras_solicitacao.und")})
        Me.txtUnidade.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnidade.LocationFloat = New DevExpress.Utils.PointFloat(708.8749!, 0.0!)
        Me.txtUnidade.Name = "txtUnidade"
        Me.txtUnidade.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtUnidade.SizeF = New System.Drawing.SizeF(63.13!, 12.0!)
        Me.txtUnidade.StylePriority.UseFont = False
        Me.txtUnidade.Text = "txtUnidade"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'relatorio_solicitacao_compras_itens
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(22, 25, 0, 0)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Reimpressao})
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents txtDescricaoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigoProduto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtQtdSolicitaca As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUnidade As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblQtdEstAnt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCheckBox1 As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents Reimpressao As DevExpress.XtraReports.Parameters.Parameter
End Class
