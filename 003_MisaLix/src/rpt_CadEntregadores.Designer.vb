<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_CadEntregadores
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.subReportEntregadores = New DevExpress.XtraReports.UI.XRSubreport()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.DataImpressao = New DevExpress.XtraReports.Parameters.Parameter()
        Me.lblTitulo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblData = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtData = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEmpresa = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCodigo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNome = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNome = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSobrenome = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSobrenome = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAtualizacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAtualizacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperadorEntregador = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOperadorEntregador = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblTitulo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitulo.LocationFloat = New DevExpress.Utils.PointFloat(113.0!, 48.0!)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.SizeF = New System.Drawing.SizeF(300.0!, 13.0!)
        Me.lblTitulo.Text = "Relatório de Entregadores"
        Me.lblData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblData.LocationFloat = New DevExpress.Utils.PointFloat(113.0!, 75.0!)
        Me.lblData.Name = "lblData"
        Me.lblData.SizeF = New System.Drawing.SizeF(100.0!, 13.0!)
        Me.lblData.Text = "Data Impressão:"
        Me.txtData.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DataImpressao, "Text", "{0:dd/MM/yyyy}")})
        Me.txtData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtData.LocationFloat = New DevExpress.Utils.PointFloat(213.0!, 75.0!)
        Me.txtData.Name = "txtData"
        Me.txtData.SizeF = New System.Drawing.SizeF(225.0!, 13.0!)
        Me.lblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblOperador.LocationFloat = New DevExpress.Utils.PointFloat(113.0!, 98.0!)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.SizeF = New System.Drawing.SizeF(100.0!, 13.0!)
        Me.lblOperador.Text = "Operador:"
        Me.txtOperador.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "operador")})
        Me.txtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtOperador.LocationFloat = New DevExpress.Utils.PointFloat(213.0!, 98.0!)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.SizeF = New System.Drawing.SizeF(225.0!, 13.0!)
        Me.lblEmpresa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(113.0!, 121.0!)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.SizeF = New System.Drawing.SizeF(100.0!, 13.0!)
        Me.lblEmpresa.Text = "Nome Empresa:"
        Me.txtEmpresa.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "empresa")})
        Me.txtEmpresa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(213.0!, 121.0!)
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.SizeF = New System.Drawing.SizeF(568.0!, 13.0!)
        Me.lblCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCodigo.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 2.0!)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.SizeF = New System.Drawing.SizeF(80.0!, 13.0!)
        Me.lblCodigo.Text = "Código"
        Me.txtCodigo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "codigo")})
        Me.txtCodigo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtCodigo.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 15.0!)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.SizeF = New System.Drawing.SizeF(80.0!, 13.0!)
        Me.lblNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNome.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 2.0!)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.SizeF = New System.Drawing.SizeF(200.0!, 13.0!)
        Me.lblNome.Text = "Nome"
        Me.txtNome.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nome")})
        Me.txtNome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtNome.LocationFloat = New DevExpress.Utils.PointFloat(90.0!, 15.0!)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.SizeF = New System.Drawing.SizeF(200.0!, 13.0!)
        Me.lblSobrenome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSobrenome.LocationFloat = New DevExpress.Utils.PointFloat(295.0!, 2.0!)
        Me.lblSobrenome.Name = "lblSobrenome"
        Me.lblSobrenome.SizeF = New System.Drawing.SizeF(200.0!, 13.0!)
        Me.lblSobrenome.Text = "Sobrenome"
        Me.txtSobrenome.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sobrenome")})
        Me.txtSobrenome.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtSobrenome.LocationFloat = New DevExpress.Utils.PointFloat(295.0!, 15.0!)
        Me.txtSobrenome.Name = "txtSobrenome"
        Me.txtSobrenome.SizeF = New System.Drawing.SizeF(200.0!, 13.0!)
        Me.lblAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAtualizacao.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 2.0!)
        Me.lblAtualizacao.Name = "lblAtualizacao"
        Me.lblAtualizacao.SizeF = New System.Drawing.SizeF(120.0!, 13.0!)
        Me.lblAtualizacao.Text = "Atualização"
        Me.txtAtualizacao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "datatualizacao")})
        Me.txtAtualizacao.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtAtualizacao.LocationFloat = New DevExpress.Utils.PointFloat(500.0!, 15.0!)
        Me.txtAtualizacao.Name = "txtAtualizacao"
        Me.txtAtualizacao.SizeF = New System.Drawing.SizeF(120.0!, 13.0!)
        Me.lblOperadorEntregador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOperadorEntregador.LocationFloat = New DevExpress.Utils.PointFloat(625.0!, 2.0!)
        Me.lblOperadorEntregador.Name = "lblOperadorEntregador"
        Me.lblOperadorEntregador.SizeF = New System.Drawing.SizeF(155.0!, 13.0!)
        Me.lblOperadorEntregador.Text = "Operador"
        Me.txtOperadorEntregador.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "operadorentregadores")})
        Me.txtOperadorEntregador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular)
        Me.txtOperadorEntregador.LocationFloat = New DevExpress.Utils.PointFloat(625.0!, 15.0!)
        Me.txtOperadorEntregador.Name = "txtOperadorEntregador"
        Me.txtOperadorEntregador.SizeF = New System.Drawing.SizeF(155.0!, 13.0!)
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(7.0!, 48.0!)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.SizeF = New System.Drawing.SizeF(100.0!, 100.0!)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.StretchImage
        Me.subReportEntregadores.LocationFloat = New DevExpress.Utils.PointFloat(5.0!, 32.0!)
        Me.subReportEntregadores.Name = "subReportEntregadores"
        Me.subReportEntregadores.SizeF = New System.Drawing.SizeF(775.0!, 38.0!)
        Me.DataImpressao.Name = "DataImpressao"
        Me.DataImpressao.Type = GetType(Date)
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.picLogo, Me.lblTitulo, Me.lblData, Me.txtData, Me.lblOperador, Me.txtOperador, Me.lblEmpresa, Me.txtEmpresa})
        Me.TopMargin.HeightF = 160.0!
        Me.TopMargin.Name = "TopMargin"
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodigo, Me.txtCodigo, Me.lblNome, Me.txtNome, Me.lblSobrenome, Me.txtSobrenome, Me.lblAtualizacao, Me.txtAtualizacao, Me.lblOperadorEntregador, Me.txtOperadorEntregador, Me.subReportEntregadores})
        Me.Detail.HeightF = 72.0!
        Me.Detail.Name = "Detail"
        Me.BottomMargin.HeightF = 40.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(21, 21, 160, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DataImpressao})
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents subReportEntregadores As DevExpress.XtraReports.UI.XRSubreport
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents DataImpressao As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents lblTitulo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblData As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtData As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEmpresa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCodigo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSobrenome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSobrenome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAtualizacao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAtualizacao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperadorEntregador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOperadorEntregador As DevExpress.XtraReports.UI.XRLabel
End Class
