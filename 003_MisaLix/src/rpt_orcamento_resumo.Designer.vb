<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_orcamento_resumo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_orcamento_resumo))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.lblDataHoraOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroOrcamento = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomeCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblVersaoSistema = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalReceita = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalDespesa = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTotalTransferido = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblResultado = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoLinhaTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.subReportContasDespesas = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subReportContasReceitas = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subReportProdutoTransferidos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subReportProdufosVendidos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.DtOrcamento1 = New MisaLix.dtOrcamento()
        Me.Gw_orcamentoTableAdapter = New MisaLix.dtOrcamentoTableAdapters.gw_orcamentoTableAdapter()
        CType(Me.DtOrcamento1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel4, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1, Me.subReportContasDespesas, Me.subReportContasReceitas, Me.subReportProdutoTransferidos, Me.subReportProdufosVendidos})
        Me.Detail.HeightF = 217.7083!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Black
        Me.XrLabel4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.ForeColor = System.Drawing.Color.White
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 167.0!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(650.0001!, 22.91667!)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseForeColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Despesas"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Black
        Me.XrLabel3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.ForeColor = System.Drawing.Color.White
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 109.9167!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(650.0001!, 22.91667!)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseForeColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Receitas"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Black
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.ForeColor = System.Drawing.Color.White
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 53.20829!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(650.0!, 22.91667!)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseForeColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "A&B"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Black
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.ForeColor = System.Drawing.Color.White
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1.589457E-05!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(650.0!, 22.91667!)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseForeColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Produtos Vendidos"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDataHoraOperador, Me.lblNumeroOrcamento, Me.lblNomeCliente, Me.picLogo})
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDataHoraOperador
        '
        Me.lblDataHoraOperador.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataHoraOperador.LocationFloat = New DevExpress.Utils.PointFloat(106.25!, 67.83334!)
        Me.lblDataHoraOperador.Name = "lblDataHoraOperador"
        Me.lblDataHoraOperador.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataHoraOperador.SizeF = New System.Drawing.SizeF(543.75!, 16.75!)
        Me.lblDataHoraOperador.StylePriority.UseFont = False
        Me.lblDataHoraOperador.Text = "Nº:"
        '
        'lblNumeroOrcamento
        '
        Me.lblNumeroOrcamento.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroOrcamento.LocationFloat = New DevExpress.Utils.PointFloat(106.25!, 51.08334!)
        Me.lblNumeroOrcamento.Name = "lblNumeroOrcamento"
        Me.lblNumeroOrcamento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumeroOrcamento.SizeF = New System.Drawing.SizeF(543.7499!, 16.75!)
        Me.lblNumeroOrcamento.StylePriority.UseFont = False
        Me.lblNumeroOrcamento.Text = "Nº:"
        '
        'lblNomeCliente
        '
        Me.lblNomeCliente.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCliente.LocationFloat = New DevExpress.Utils.PointFloat(106.25!, 28.08334!)
        Me.lblNomeCliente.Name = "lblNomeCliente"
        Me.lblNomeCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomeCliente.SizeF = New System.Drawing.SizeF(543.7499!, 23.0!)
        Me.lblNomeCliente.StylePriority.UseFont = False
        Me.lblNomeCliente.Text = "Evento Exemplo 10 anos"
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 28.08334!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(106.25!, 71.91666!)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblVersaoSistema})
        Me.BottomMargin.HeightF = 54.16667!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(549.9999!, 0.0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 16.75!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblVersaoSistema
        '
        Me.lblVersaoSistema.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersaoSistema.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblVersaoSistema.Name = "lblVersaoSistema"
        Me.lblVersaoSistema.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVersaoSistema.SizeF = New System.Drawing.SizeF(157.2917!, 16.75!)
        Me.lblVersaoSistema.StylePriority.UseFont = False
        Me.lblVersaoSistema.Text = "Nº:"
        '
        'lblTotalReceita
        '
        Me.lblTotalReceita.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTotalReceita.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dash
        Me.lblTotalReceita.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTotalReceita.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalReceita.ForeColor = System.Drawing.Color.White
        Me.lblTotalReceita.LocationFloat = New DevExpress.Utils.PointFloat(263.5416!, 22.91667!)
        Me.lblTotalReceita.Name = "lblTotalReceita"
        Me.lblTotalReceita.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalReceita.SizeF = New System.Drawing.SizeF(386.4584!, 22.91666!)
        Me.lblTotalReceita.StylePriority.UseBackColor = False
        Me.lblTotalReceita.StylePriority.UseBorderDashStyle = False
        Me.lblTotalReceita.StylePriority.UseBorders = False
        Me.lblTotalReceita.StylePriority.UseFont = False
        Me.lblTotalReceita.StylePriority.UseForeColor = False
        Me.lblTotalReceita.StylePriority.UseTextAlignment = False
        Me.lblTotalReceita.Text = "0,00"
        Me.lblTotalReceita.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblTotalDespesa
        '
        Me.lblTotalDespesa.BackColor = System.Drawing.Color.Maroon
        Me.lblTotalDespesa.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dash
        Me.lblTotalDespesa.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTotalDespesa.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalDespesa.ForeColor = System.Drawing.Color.White
        Me.lblTotalDespesa.LocationFloat = New DevExpress.Utils.PointFloat(263.5416!, 60.83336!)
        Me.lblTotalDespesa.Name = "lblTotalDespesa"
        Me.lblTotalDespesa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalDespesa.SizeF = New System.Drawing.SizeF(386.4584!, 22.91666!)
        Me.lblTotalDespesa.StylePriority.UseBackColor = False
        Me.lblTotalDespesa.StylePriority.UseBorderDashStyle = False
        Me.lblTotalDespesa.StylePriority.UseBorders = False
        Me.lblTotalDespesa.StylePriority.UseFont = False
        Me.lblTotalDespesa.StylePriority.UseForeColor = False
        Me.lblTotalDespesa.StylePriority.UseTextAlignment = False
        Me.lblTotalDespesa.Text = "0,00"
        Me.lblTotalDespesa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblTotalTransferido
        '
        Me.lblTotalTransferido.BackColor = System.Drawing.Color.Maroon
        Me.lblTotalTransferido.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dash
        Me.lblTotalTransferido.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTotalTransferido.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalTransferido.ForeColor = System.Drawing.Color.White
        Me.lblTotalTransferido.LocationFloat = New DevExpress.Utils.PointFloat(263.5416!, 98.33336!)
        Me.lblTotalTransferido.Name = "lblTotalTransferido"
        Me.lblTotalTransferido.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTotalTransferido.SizeF = New System.Drawing.SizeF(386.4584!, 22.91666!)
        Me.lblTotalTransferido.StylePriority.UseBackColor = False
        Me.lblTotalTransferido.StylePriority.UseBorderDashStyle = False
        Me.lblTotalTransferido.StylePriority.UseBorders = False
        Me.lblTotalTransferido.StylePriority.UseFont = False
        Me.lblTotalTransferido.StylePriority.UseForeColor = False
        Me.lblTotalTransferido.StylePriority.UseTextAlignment = False
        Me.lblTotalTransferido.Text = "0,00"
        Me.lblTotalTransferido.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblResultado
        '
        Me.lblResultado.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblResultado.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Dash
        Me.lblResultado.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblResultado.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultado.ForeColor = System.Drawing.Color.White
        Me.lblResultado.LocationFloat = New DevExpress.Utils.PointFloat(263.5417!, 136.875!)
        Me.lblResultado.Name = "lblResultado"
        Me.lblResultado.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblResultado.SizeF = New System.Drawing.SizeF(386.4583!, 22.91666!)
        Me.lblResultado.StylePriority.UseBackColor = False
        Me.lblResultado.StylePriority.UseBorderDashStyle = False
        Me.lblResultado.StylePriority.UseBorders = False
        Me.lblResultado.StylePriority.UseFont = False
        Me.lblResultado.StylePriority.UseForeColor = False
        Me.lblResultado.StylePriority.UseTextAlignment = False
        Me.lblResultado.Text = "0,00"
        Me.lblResultado.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.XrLabel5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.ForeColor = System.Drawing.Color.White
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 22.91667!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(263.5417!, 22.91666!)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseForeColor = False
        Me.XrLabel5.Text = "Total Receita"
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Maroon
        Me.XrLabel6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.ForeColor = System.Drawing.Color.White
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 60.83336!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(263.5417!, 22.91666!)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseForeColor = False
        Me.XrLabel6.Text = "Total Despesa"
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Maroon
        Me.XrLabel7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.ForeColor = System.Drawing.Color.White
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 98.33336!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(263.5417!, 22.91666!)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseForeColor = False
        Me.XrLabel7.Text = "Total A&B"
        '
        'lblTextoLinhaTotal
        '
        Me.lblTextoLinhaTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTextoLinhaTotal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoLinhaTotal.ForeColor = System.Drawing.Color.White
        Me.lblTextoLinhaTotal.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 136.875!)
        Me.lblTextoLinhaTotal.Name = "lblTextoLinhaTotal"
        Me.lblTextoLinhaTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoLinhaTotal.SizeF = New System.Drawing.SizeF(263.5417!, 22.91666!)
        Me.lblTextoLinhaTotal.StylePriority.UseBackColor = False
        Me.lblTextoLinhaTotal.StylePriority.UseFont = False
        Me.lblTextoLinhaTotal.StylePriority.UseForeColor = False
        Me.lblTextoLinhaTotal.Text = "Resultado"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel9, Me.lblTotalReceita, Me.lblTotalDespesa, Me.lblTotalTransferido, Me.lblResultado, Me.lblTextoLinhaTotal, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5})
        Me.ReportFooter.HeightF = 162.5!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Black
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.ForeColor = System.Drawing.Color.White
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 0.0!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(649.9999!, 22.91666!)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseBorderColor = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseForeColor = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Resultado"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'subReportContasDespesas
        '
        Me.subReportContasDespesas.Id = 0
        Me.subReportContasDespesas.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 189.9167!)
        Me.subReportContasDespesas.Name = "subReportContasDespesas"
        Me.subReportContasDespesas.ReportSource = New MisaLix.rpt_orcamento_contas_receitas()
        Me.subReportContasDespesas.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        '
        'subReportContasReceitas
        '
        Me.subReportContasReceitas.Id = 0
        Me.subReportContasReceitas.LocationFloat = New DevExpress.Utils.PointFloat(1.589457E-05!, 132.8333!)
        Me.subReportContasReceitas.Name = "subReportContasReceitas"
        Me.subReportContasReceitas.ReportSource = New MisaLix.rpt_orcamento_contas_receitas()
        Me.subReportContasReceitas.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        '
        'subReportProdutoTransferidos
        '
        Me.subReportProdutoTransferidos.Id = 0
        Me.subReportProdutoTransferidos.LocationFloat = New DevExpress.Utils.PointFloat(1.589457E-05!, 76.12495!)
        Me.subReportProdutoTransferidos.Name = "subReportProdutoTransferidos"
        Me.subReportProdutoTransferidos.ReportSource = New MisaLix.rpt_orcamento_resultado_produtos()
        Me.subReportProdutoTransferidos.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        '
        'subReportProdufosVendidos
        '
        Me.subReportProdufosVendidos.Id = 0
        Me.subReportProdufosVendidos.LocationFloat = New DevExpress.Utils.PointFloat(1.589457E-05!, 22.91667!)
        Me.subReportProdufosVendidos.Name = "subReportProdufosVendidos"
        Me.subReportProdufosVendidos.ReportSource = New MisaLix.rpt_orcamento_produtos_vendidos()
        Me.subReportProdufosVendidos.SizeF = New System.Drawing.SizeF(650.0!, 23.0!)
        '
        'DtOrcamento1
        '
        Me.DtOrcamento1.DataSetName = "dtOrcamento"
        Me.DtOrcamento1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Gw_orcamentoTableAdapter
        '
        Me.Gw_orcamentoTableAdapter.ClearBeforeFill = True
        '
        'rpt_orcamento_resumo
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportFooter})
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 100, 54)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me.DtOrcamento1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents subReportProdufosVendidos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents subReportProdutoTransferidos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents subReportContasReceitas As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents subReportContasDespesas As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblResultado As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalTransferido As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalDespesa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotalReceita As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoLinhaTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblDataHoraOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroOrcamento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomeCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVersaoSistema As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DtOrcamento1 As MisaLix.dtOrcamento
    Friend WithEvents Gw_orcamentoTableAdapter As MisaLix.dtOrcamentoTableAdapters.gw_orcamentoTableAdapter
End Class
