<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptOrcamento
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
    'It can be modified using the Report Designer.  Do not modify it 
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptOrcamento))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.subPagamentos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subProdutos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelefoneCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContatoCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRazaoCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFantasiaCliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTelefoneConsultor = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblConsultor = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVencimento = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroOrcamento = New DevExpress.XtraReports.UI.XRLabel()
        Me.textoNumero = New DevExpress.XtraReports.UI.XRLabel()
        Me.pctLogoEmpresa = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataOrcamento = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.lblVersaoSistema = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFantasiaEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEnderecoEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCnpjEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRazaoClienteConfirmacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblContatoClienteConfirmacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblConsultorEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRazaoSocialEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.subBancos = New DevExpress.XtraReports.UI.XRSubreport()
        Me.subManutencao = New DevExpress.XtraReports.UI.XRSubreport()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.subManutencao, Me.subBancos, Me.subPagamentos, Me.subProdutos})
        Me.Detail.HeightF = 95.83337!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'subPagamentos
        '
        Me.subPagamentos.Id = 0
        Me.subPagamentos.LocationFloat = New DevExpress.Utils.PointFloat(0.0003337860210380703!, 45.99997!)
        Me.subPagamentos.Name = "subPagamentos"
        Me.subPagamentos.SizeF = New System.Drawing.SizeF(749.9998!, 23.0!)
        '
        'subProdutos
        '
        Me.subProdutos.Id = 0
        Me.subProdutos.LocationFloat = New DevExpress.Utils.PointFloat(0.0001748403!, 22.99999!)
        Me.subProdutos.Name = "subProdutos"
        Me.subProdutos.SizeF = New System.Drawing.SizeF(750.0!, 23.0!)
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel25, Me.lblTelefoneCliente, Me.XrLabel23, Me.lblContatoCliente, Me.XrLabel21, Me.lblRazaoCliente, Me.XrLabel4, Me.lblFantasiaCliente, Me.XrLabel2, Me.XrLine1, Me.XrLabel18, Me.lblTelefoneConsultor, Me.XrLabel16, Me.lblConsultor, Me.XrLabel14, Me.lblVencimento, Me.lblNumeroOrcamento, Me.textoNumero, Me.pctLogoEmpresa, Me.XrLabel1, Me.lblDataOrcamento})
        Me.TopMargin.HeightF = 160.3333!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel25
        '
        Me.XrLabel25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(429.5834!, 137.5!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(63.33337!, 17.79167!)
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.Text = "Telefone:"
        '
        'lblTelefoneCliente
        '
        Me.lblTelefoneCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefoneCliente.LocationFloat = New DevExpress.Utils.PointFloat(492.9167!, 138.5417!)
        Me.lblTelefoneCliente.Name = "lblTelefoneCliente"
        Me.lblTelefoneCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTelefoneCliente.SizeF = New System.Drawing.SizeF(247.0832!, 16.75!)
        Me.lblTelefoneCliente.StylePriority.UseFont = False
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(9.999927!, 137.5!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.Text = "Contato:"
        '
        'lblContatoCliente
        '
        Me.lblContatoCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContatoCliente.LocationFloat = New DevExpress.Utils.PointFloat(118.1251!, 138.5417!)
        Me.lblContatoCliente.Name = "lblContatoCliente"
        Me.lblContatoCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblContatoCliente.SizeF = New System.Drawing.SizeF(311.4583!, 16.75!)
        Me.lblContatoCliente.StylePriority.UseFont = False
        '
        'XrLabel21
        '
        Me.XrLabel21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(9.999943!, 118.75!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.Text = "Razão Social:"
        '
        'lblRazaoCliente
        '
        Me.lblRazaoCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoCliente.LocationFloat = New DevExpress.Utils.PointFloat(118.125!, 118.75!)
        Me.lblRazaoCliente.Name = "lblRazaoCliente"
        Me.lblRazaoCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRazaoCliente.SizeF = New System.Drawing.SizeF(621.8749!, 16.75!)
        Me.lblRazaoCliente.StylePriority.UseFont = False
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 100.9584!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Nome Fantasia:"
        '
        'lblFantasiaCliente
        '
        Me.lblFantasiaCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasiaCliente.LocationFloat = New DevExpress.Utils.PointFloat(118.1251!, 100.9584!)
        Me.lblFantasiaCliente.Name = "lblFantasiaCliente"
        Me.lblFantasiaCliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFantasiaCliente.SizeF = New System.Drawing.SizeF(479.1666!, 16.75!)
        Me.lblFantasiaCliente.StylePriority.UseFont = False
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 84.20834!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(78.54169!, 16.75001!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Dados Cliente"
        '
        'XrLine1
        '
        Me.XrLine1.ForeColor = System.Drawing.Color.LightCoral
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(88.5417!, 86.20834!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(508.75!, 10.5!)
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(196.6666!, 66.41668!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(69.58337!, 17.79167!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.Text = "Telefone:"
        '
        'lblTelefoneConsultor
        '
        Me.lblTelefoneConsultor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefoneConsultor.LocationFloat = New DevExpress.Utils.PointFloat(267.7084!, 68.50001!)
        Me.lblTelefoneConsultor.Name = "lblTelefoneConsultor"
        Me.lblTelefoneConsultor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTelefoneConsultor.SizeF = New System.Drawing.SizeF(329.5833!, 16.75!)
        Me.lblTelefoneConsultor.StylePriority.UseFont = False
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(196.6666!, 47.58334!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(69.58337!, 17.79167!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Consultor:"
        '
        'lblConsultor
        '
        Me.lblConsultor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultor.LocationFloat = New DevExpress.Utils.PointFloat(267.7084!, 49.66668!)
        Me.lblConsultor.Name = "lblConsultor"
        Me.lblConsultor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblConsultor.SizeF = New System.Drawing.SizeF(329.5833!, 16.75!)
        Me.lblConsultor.StylePriority.UseFont = False
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(9.999943!, 66.41668!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Vencimento:"
        '
        'lblVencimento
        '
        Me.lblVencimento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVencimento.LocationFloat = New DevExpress.Utils.PointFloat(118.125!, 66.41668!)
        Me.lblVencimento.Name = "lblVencimento"
        Me.lblVencimento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVencimento.SizeF = New System.Drawing.SizeF(78.5416!, 16.75!)
        Me.lblVencimento.StylePriority.UseFont = False
        '
        'lblNumeroOrcamento
        '
        Me.lblNumeroOrcamento.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroOrcamento.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroOrcamento.LocationFloat = New DevExpress.Utils.PointFloat(125.0!, 24.58334!)
        Me.lblNumeroOrcamento.Name = "lblNumeroOrcamento"
        Me.lblNumeroOrcamento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumeroOrcamento.SizeF = New System.Drawing.SizeF(130.625!, 23.0!)
        Me.lblNumeroOrcamento.StylePriority.UseBackColor = False
        Me.lblNumeroOrcamento.StylePriority.UseFont = False
        '
        'textoNumero
        '
        Me.textoNumero.BackColor = System.Drawing.Color.Transparent
        Me.textoNumero.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumero.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 25.62501!)
        Me.textoNumero.Name = "textoNumero"
        Me.textoNumero.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.textoNumero.SizeF = New System.Drawing.SizeF(115.0!, 23.0!)
        Me.textoNumero.StylePriority.UseBackColor = False
        Me.textoNumero.StylePriority.UseFont = False
        Me.textoNumero.Text = "Nº Orçamento:"
        '
        'pctLogoEmpresa
        '
        Me.pctLogoEmpresa.Image = CType(resources.GetObject("pctLogoEmpresa.Image"), System.Drawing.Image)
        Me.pctLogoEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(609.375!, 10.00001!)
        Me.pctLogoEmpresa.Name = "pctLogoEmpresa"
        Me.pctLogoEmpresa.SizeF = New System.Drawing.SizeF(130.6249!, 91.33333!)
        Me.pctLogoEmpresa.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(9.999943!, 48.62501!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Data Orçamento:"
        '
        'lblDataOrcamento
        '
        Me.lblDataOrcamento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataOrcamento.LocationFloat = New DevExpress.Utils.PointFloat(118.125!, 48.62501!)
        Me.lblDataOrcamento.Name = "lblDataOrcamento"
        Me.lblDataOrcamento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataOrcamento.SizeF = New System.Drawing.SizeF(78.5416!, 16.75!)
        Me.lblDataOrcamento.StylePriority.UseFont = False
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblVersaoSistema, Me.lblFantasiaEmpresa, Me.lblEnderecoEmpresa, Me.lblCnpjEmpresa, Me.XrPageInfo1})
        Me.BottomMargin.HeightF = 70.83334!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVersaoSistema
        '
        Me.lblVersaoSistema.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersaoSistema.LocationFloat = New DevExpress.Utils.PointFloat(2.384186E-05!, 47.12499!)
        Me.lblVersaoSistema.Name = "lblVersaoSistema"
        Me.lblVersaoSistema.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVersaoSistema.SizeF = New System.Drawing.SizeF(376.0417!, 15.70834!)
        Me.lblVersaoSistema.StylePriority.UseFont = False
        Me.lblVersaoSistema.StylePriority.UseTextAlignment = False
        Me.lblVersaoSistema.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblFantasiaEmpresa
        '
        Me.lblFantasiaEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasiaEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.lblFantasiaEmpresa.Name = "lblFantasiaEmpresa"
        Me.lblFantasiaEmpresa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFantasiaEmpresa.SizeF = New System.Drawing.SizeF(750.0!, 15.70833!)
        Me.lblFantasiaEmpresa.StylePriority.UseFont = False
        Me.lblFantasiaEmpresa.StylePriority.UseTextAlignment = False
        Me.lblFantasiaEmpresa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblEnderecoEmpresa
        '
        Me.lblEnderecoEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnderecoEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(2.384186E-05!, 15.70832!)
        Me.lblEnderecoEmpresa.Name = "lblEnderecoEmpresa"
        Me.lblEnderecoEmpresa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblEnderecoEmpresa.SizeF = New System.Drawing.SizeF(750.0!, 15.70833!)
        Me.lblEnderecoEmpresa.StylePriority.UseFont = False
        Me.lblEnderecoEmpresa.StylePriority.UseTextAlignment = False
        Me.lblEnderecoEmpresa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblCnpjEmpresa
        '
        Me.lblCnpjEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpjEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(2.384186E-05!, 31.41664!)
        Me.lblCnpjEmpresa.Name = "lblCnpjEmpresa"
        Me.lblCnpjEmpresa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCnpjEmpresa.SizeF = New System.Drawing.SizeF(750.0!, 15.70833!)
        Me.lblCnpjEmpresa.StylePriority.UseFont = False
        Me.lblCnpjEmpresa.StylePriority.UseTextAlignment = False
        Me.lblCnpjEmpresa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(650.0!, 47.12496!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 23.0!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel9, Me.XrLabel7, Me.XrLabel10, Me.XrLabel11, Me.lblRazaoClienteConfirmacao, Me.XrLabel13, Me.lblContatoClienteConfirmacao, Me.XrLabel8, Me.lblConsultorEmpresa, Me.lblRazaoSocialEmpresa, Me.XrLabel6, Me.XrLabel5, Me.XrLabel3})
        Me.ReportFooter.HeightF = 166.6667!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(384.7916!, 138.875!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Ass.----------------------------------------------------------------"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(3.178914E-05!, 138.875!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Ass.----------------------------------------------------------------"
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(384.7916!, 17.79169!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(125.0!, 17.79167!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Dados do Cliente"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(384.7917!, 35.58337!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Razão Social:"
        '
        'lblRazaoClienteConfirmacao
        '
        Me.lblRazaoClienteConfirmacao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblRazaoClienteConfirmacao.LocationFloat = New DevExpress.Utils.PointFloat(384.7917!, 53.37505!)
        Me.lblRazaoClienteConfirmacao.Multiline = True
        Me.lblRazaoClienteConfirmacao.Name = "lblRazaoClienteConfirmacao"
        Me.lblRazaoClienteConfirmacao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRazaoClienteConfirmacao.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.lblRazaoClienteConfirmacao.StylePriority.UseFont = False
        Me.lblRazaoClienteConfirmacao.Text = "lblRazaoClienteConfirmacao"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(384.7917!, 71.16674!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Contato"
        '
        'lblContatoClienteConfirmacao
        '
        Me.lblContatoClienteConfirmacao.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblContatoClienteConfirmacao.LocationFloat = New DevExpress.Utils.PointFloat(384.7917!, 88.95842!)
        Me.lblContatoClienteConfirmacao.Multiline = True
        Me.lblContatoClienteConfirmacao.Name = "lblContatoClienteConfirmacao"
        Me.lblContatoClienteConfirmacao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblContatoClienteConfirmacao.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.lblContatoClienteConfirmacao.StylePriority.UseFont = False
        Me.lblContatoClienteConfirmacao.Text = "lblContatoClienteConfirmacao"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 71.16674!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Consultor(a)"
        '
        'lblConsultorEmpresa
        '
        Me.lblConsultorEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblConsultorEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 88.95842!)
        Me.lblConsultorEmpresa.Multiline = True
        Me.lblConsultorEmpresa.Name = "lblConsultorEmpresa"
        Me.lblConsultorEmpresa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblConsultorEmpresa.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.lblConsultorEmpresa.StylePriority.UseFont = False
        Me.lblConsultorEmpresa.Text = "lblConsultorEmpresa"
        '
        'lblRazaoSocialEmpresa
        '
        Me.lblRazaoSocialEmpresa.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblRazaoSocialEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 53.37505!)
        Me.lblRazaoSocialEmpresa.Multiline = True
        Me.lblRazaoSocialEmpresa.Name = "lblRazaoSocialEmpresa"
        Me.lblRazaoSocialEmpresa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRazaoSocialEmpresa.SizeF = New System.Drawing.SizeF(346.6668!, 17.79167!)
        Me.lblRazaoSocialEmpresa.StylePriority.UseFont = False
        Me.lblRazaoSocialEmpresa.Text = "lblRazaoSocialEmpresa"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 35.58337!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(108.1251!, 17.79167!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Razão Social:"
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 17.79169!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(125.0!, 17.79167!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Dados da Empresa"
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.ForeColor = System.Drawing.Color.White
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(749.9999!, 17.79167!)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseForeColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Confirmação de Pedido"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'subBancos
        '
        Me.subBancos.Id = 0
        Me.subBancos.LocationFloat = New DevExpress.Utils.PointFloat(0.0003337860210380703!, 68.99995!)
        Me.subBancos.Name = "subBancos"
        Me.subBancos.SizeF = New System.Drawing.SizeF(750.0!, 23.0!)
        '
        'subManutencao
        '
        Me.subManutencao.Id = 0
        Me.subManutencao.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.subManutencao.Name = "subManutencao"
        Me.subManutencao.SizeF = New System.Drawing.SizeF(749.9999!, 23.0!)
        '
        'rptOrcamento
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportFooter})
        Me.Margins = New System.Drawing.Printing.Margins(53, 47, 160, 71)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents pctLogoEmpresa As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents textoNumero As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataOrcamento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblVersaoSistema As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFantasiaEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEnderecoEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCnpjEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroOrcamento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVencimento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConsultor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelefoneConsultor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFantasiaCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRazaoCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelefoneCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContatoCliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents subProdutos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents subPagamentos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRazaoSocialEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblConsultorEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRazaoClienteConfirmacao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContatoClienteConfirmacao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents subBancos As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents subManutencao As DevExpress.XtraReports.UI.XRSubreport

End Class
