<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_nfe_evento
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

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_nfe_evento))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRazaoDestinatario = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCnpjDestinatario = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblChaveAcesso = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSerie = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroNota = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataEmissao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRazaoEmitente = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCnpjEmitente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmbiente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoEvento = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSequenciaEvento = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIdEvento = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataHora = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoProtocolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroProtocolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoDescricaoOcorrencia = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescricaoCarta = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTextoAvisoCartaCorrecao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVersao = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.HeightF = 67.70834!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Detail.Visible = False
        '
        'TopMargin
        '
        Me.TopMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTextoAvisoCartaCorrecao, Me.lblDescricaoCarta, Me.lblTextoDescricaoOcorrencia, Me.lblNumeroProtocolo, Me.lblTextoProtocolo, Me.lblDataHora, Me.lblIdEvento, Me.XrLabel6, Me.lblSequenciaEvento, Me.XrLabel4, Me.lblCodigoEvento, Me.lblAmbiente, Me.lblCnpjEmitente, Me.lblRazaoEmitente, Me.lblDataEmissao, Me.XrLabel34, Me.lblNumeroNota, Me.XrLabel32, Me.lblSerie, Me.XrLabel30, Me.lblChaveAcesso, Me.lblCnpjDestinatario, Me.lblRazaoDestinatario, Me.XrLabel25, Me.XrLabel26, Me.XrLabel28, Me.XrLabel27, Me.XrLabel29, Me.XrLabel3, Me.XrLabel1, Me.XrLabel2})
        Me.TopMargin.HeightF = 648.3334!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.StylePriority.UseTextAlignment = False
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblVersao})
        Me.BottomMargin.HeightF = 32.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(582.0001!, 4.708354!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(100.0!, 17.29167!)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel25
        '
        Me.XrLabel25.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 49.95834!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(521.4999!, 46.95835!)
        Me.XrLabel25.StylePriority.UseBorders = False
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.Text = "RAZÃO SOCIAL DO EMITENTE"
        '
        'XrLabel26
        '
        Me.XrLabel26.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(537.3327!, 49.95835!)
        Me.XrLabel26.Multiline = True
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(193.6673!, 46.95834!)
        Me.XrLabel26.StylePriority.UseBorders = False
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.Text = "CNPJ EMITENTE"
        '
        'lblRazaoDestinatario
        '
        Me.lblRazaoDestinatario.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblRazaoDestinatario.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoDestinatario.LocationFloat = New DevExpress.Utils.PointFloat(14.00015!, 123.9583!)
        Me.lblRazaoDestinatario.Name = "lblRazaoDestinatario"
        Me.lblRazaoDestinatario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRazaoDestinatario.SizeF = New System.Drawing.SizeF(507.0831!, 18.83335!)
        Me.lblRazaoDestinatario.StylePriority.UseBorders = False
        Me.lblRazaoDestinatario.StylePriority.UseFont = False
        '
        'lblCnpjDestinatario
        '
        Me.lblCnpjDestinatario.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblCnpjDestinatario.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpjDestinatario.LocationFloat = New DevExpress.Utils.PointFloat(542.6251!, 123.9584!)
        Me.lblCnpjDestinatario.Multiline = True
        Me.lblCnpjDestinatario.Name = "lblCnpjDestinatario"
        Me.lblCnpjDestinatario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCnpjDestinatario.SizeF = New System.Drawing.SizeF(177.6244!, 18.83332!)
        Me.lblCnpjDestinatario.StylePriority.UseBorders = False
        Me.lblCnpjDestinatario.StylePriority.UseFont = False
        Me.lblCnpjDestinatario.StylePriority.UseTextAlignment = False
        Me.lblCnpjDestinatario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel27
        '
        Me.XrLabel27.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 107.2917!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(521.4999!, 46.95835!)
        Me.XrLabel27.StylePriority.UseBorders = False
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.Text = "RAZÃO SOCIAL DO DESTINATÁRIO"
        '
        'XrLabel28
        '
        Me.XrLabel28.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(537.3327!, 107.2917!)
        Me.XrLabel28.Multiline = True
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(193.6673!, 46.95834!)
        Me.XrLabel28.StylePriority.UseBorders = False
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        Me.XrLabel28.Text = "CNPJ/CPF DESTINATÁRIO"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel29
        '
        Me.XrLabel29.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel29.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 165.5833!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(721.0!, 46.95836!)
        Me.XrLabel29.StylePriority.UseBorders = False
        Me.XrLabel29.StylePriority.UseFont = False
        Me.XrLabel29.Text = "NFE CHAVE ACESSO"
        '
        'lblChaveAcesso
        '
        Me.lblChaveAcesso.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblChaveAcesso.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChaveAcesso.LocationFloat = New DevExpress.Utils.PointFloat(15.00015!, 184.0833!)
        Me.lblChaveAcesso.Name = "lblChaveAcesso"
        Me.lblChaveAcesso.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblChaveAcesso.SizeF = New System.Drawing.SizeF(450.8748!, 23.0!)
        Me.lblChaveAcesso.StylePriority.UseBorders = False
        Me.lblChaveAcesso.StylePriority.UseFont = False
        '
        'XrLabel30
        '
        Me.XrLabel30.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel30.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(481.5!, 165.5833!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(49.99997!, 17.79167!)
        Me.XrLabel30.StylePriority.UseBorders = False
        Me.XrLabel30.StylePriority.UseFont = False
        Me.XrLabel30.Text = "SÉRIE"
        '
        'lblSerie
        '
        Me.lblSerie.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblSerie.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerie.LocationFloat = New DevExpress.Utils.PointFloat(481.5!, 183.375!)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSerie.SizeF = New System.Drawing.SizeF(49.99997!, 23.0!)
        Me.lblSerie.StylePriority.UseBorders = False
        Me.lblSerie.StylePriority.UseFont = False
        Me.lblSerie.StylePriority.UseTextAlignment = False
        Me.lblSerie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel32
        '
        Me.XrLabel32.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel32.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(543.3328!, 165.5833!)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(66.66663!, 17.79167!)
        Me.XrLabel32.StylePriority.UseBorders = False
        Me.XrLabel32.StylePriority.UseFont = False
        Me.XrLabel32.Text = "NUMERO"
        '
        'lblNumeroNota
        '
        Me.lblNumeroNota.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblNumeroNota.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroNota.LocationFloat = New DevExpress.Utils.PointFloat(543.3328!, 183.375!)
        Me.lblNumeroNota.Name = "lblNumeroNota"
        Me.lblNumeroNota.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumeroNota.SizeF = New System.Drawing.SizeF(66.66663!, 23.0!)
        Me.lblNumeroNota.StylePriority.UseBorders = False
        Me.lblNumeroNota.StylePriority.UseFont = False
        Me.lblNumeroNota.StylePriority.UseTextAlignment = False
        Me.lblNumeroNota.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel34
        '
        Me.XrLabel34.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel34.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel34.LocationFloat = New DevExpress.Utils.PointFloat(622.333!, 166.2917!)
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel34.SizeF = New System.Drawing.SizeF(97.91644!, 17.79167!)
        Me.XrLabel34.StylePriority.UseBorders = False
        Me.XrLabel34.StylePriority.UseFont = False
        Me.XrLabel34.Text = "DATA EMISSÃO"
        '
        'lblDataEmissao
        '
        Me.lblDataEmissao.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblDataEmissao.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataEmissao.LocationFloat = New DevExpress.Utils.PointFloat(622.3331!, 184.0833!)
        Me.lblDataEmissao.Name = "lblDataEmissao"
        Me.lblDataEmissao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataEmissao.SizeF = New System.Drawing.SizeF(97.91638!, 23.0!)
        Me.lblDataEmissao.StylePriority.UseBorders = False
        Me.lblDataEmissao.StylePriority.UseFont = False
        Me.lblDataEmissao.StylePriority.UseTextAlignment = False
        Me.lblDataEmissao.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblRazaoEmitente
        '
        Me.lblRazaoEmitente.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblRazaoEmitente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoEmitente.LocationFloat = New DevExpress.Utils.PointFloat(14.00015!, 66.66666!)
        Me.lblRazaoEmitente.Name = "lblRazaoEmitente"
        Me.lblRazaoEmitente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRazaoEmitente.SizeF = New System.Drawing.SizeF(507.0831!, 18.83335!)
        Me.lblRazaoEmitente.StylePriority.UseBorders = False
        Me.lblRazaoEmitente.StylePriority.UseFont = False
        '
        'lblCnpjEmitente
        '
        Me.lblCnpjEmitente.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblCnpjEmitente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpjEmitente.LocationFloat = New DevExpress.Utils.PointFloat(543.3327!, 66.6667!)
        Me.lblCnpjEmitente.Multiline = True
        Me.lblCnpjEmitente.Name = "lblCnpjEmitente"
        Me.lblCnpjEmitente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCnpjEmitente.SizeF = New System.Drawing.SizeF(177.6244!, 18.83332!)
        Me.lblCnpjEmitente.StylePriority.UseBorders = False
        Me.lblCnpjEmitente.StylePriority.UseFont = False
        Me.lblCnpjEmitente.StylePriority.UseTextAlignment = False
        Me.lblCnpjEmitente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 223.9583!)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(153.0423!, 46.95833!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "AMBIENTE"
        '
        'lblAmbiente
        '
        Me.lblAmbiente.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblAmbiente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbiente.LocationFloat = New DevExpress.Utils.PointFloat(15.00015!, 240.9167!)
        Me.lblAmbiente.Name = "lblAmbiente"
        Me.lblAmbiente.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAmbiente.SizeF = New System.Drawing.SizeF(136.458!, 23.00002!)
        Me.lblAmbiente.StylePriority.UseBorders = False
        Me.lblAmbiente.StylePriority.UseFont = False
        Me.lblAmbiente.StylePriority.UseTextAlignment = False
        Me.lblAmbiente.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 223.9583!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(119.709!, 46.95833!)
        Me.XrLabel1.StylePriority.UseBorders = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "CÓDIGO EVENTO"
        '
        'lblCodigoEvento
        '
        Me.lblCodigoEvento.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblCodigoEvento.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoEvento.LocationFloat = New DevExpress.Utils.PointFloat(179.5843!, 240.9167!)
        Me.lblCodigoEvento.Name = "lblCodigoEvento"
        Me.lblCodigoEvento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodigoEvento.SizeF = New System.Drawing.SizeF(104.1664!, 23.00002!)
        Me.lblCodigoEvento.StylePriority.UseBorders = False
        Me.lblCodigoEvento.StylePriority.UseFont = False
        Me.lblCodigoEvento.StylePriority.UseTextAlignment = False
        Me.lblCodigoEvento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel4
        '
        Me.XrLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(305.2083!, 223.9583!)
        Me.XrLabel4.Multiline = True
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(133.5833!, 46.95833!)
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "SEQUÊNCIA EVENTO"
        '
        'lblSequenciaEvento
        '
        Me.lblSequenciaEvento.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblSequenciaEvento.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSequenciaEvento.LocationFloat = New DevExpress.Utils.PointFloat(310.625!, 240.9167!)
        Me.lblSequenciaEvento.Name = "lblSequenciaEvento"
        Me.lblSequenciaEvento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSequenciaEvento.SizeF = New System.Drawing.SizeF(117.9168!, 23.00002!)
        Me.lblSequenciaEvento.StylePriority.UseBorders = False
        Me.lblSequenciaEvento.StylePriority.UseFont = False
        Me.lblSequenciaEvento.StylePriority.UseTextAlignment = False
        Me.lblSequenciaEvento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 223.9583!)
        Me.XrLabel6.Multiline = True
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(281.0!, 46.95833!)
        Me.XrLabel6.StylePriority.UseBorders = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "ID DO EVENTO"
        Me.XrLabel6.Visible = False
        '
        'lblIdEvento
        '
        Me.lblIdEvento.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblIdEvento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdEvento.LocationFloat = New DevExpress.Utils.PointFloat(454.0!, 240.9167!)
        Me.lblIdEvento.Name = "lblIdEvento"
        Me.lblIdEvento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblIdEvento.SizeF = New System.Drawing.SizeF(266.2495!, 23.00002!)
        Me.lblIdEvento.StylePriority.UseBorders = False
        Me.lblIdEvento.StylePriority.UseFont = False
        Me.lblIdEvento.StylePriority.UseTextAlignment = False
        Me.lblIdEvento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.lblIdEvento.Visible = False
        '
        'XrLabel2
        '
        Me.XrLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 281.3333!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(177.0006!, 46.95831!)
        Me.XrLabel2.StylePriority.UseBorders = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "DATA HORA EVENTO"
        '
        'lblDataHora
        '
        Me.lblDataHora.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblDataHora.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataHora.LocationFloat = New DevExpress.Utils.PointFloat(14.00016!, 301.2916!)
        Me.lblDataHora.Name = "lblDataHora"
        Me.lblDataHora.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataHora.SizeF = New System.Drawing.SizeF(162.5838!, 23.00003!)
        Me.lblDataHora.StylePriority.UseBorders = False
        Me.lblDataHora.StylePriority.UseFont = False
        Me.lblDataHora.StylePriority.UseTextAlignment = False
        Me.lblDataHora.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTextoProtocolo
        '
        Me.lblTextoProtocolo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTextoProtocolo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoProtocolo.LocationFloat = New DevExpress.Utils.PointFloat(198.9583!, 281.3333!)
        Me.lblTextoProtocolo.Multiline = True
        Me.lblTextoProtocolo.Name = "lblTextoProtocolo"
        Me.lblTextoProtocolo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoProtocolo.SizeF = New System.Drawing.SizeF(371.6251!, 46.95831!)
        Me.lblTextoProtocolo.StylePriority.UseBorders = False
        Me.lblTextoProtocolo.StylePriority.UseFont = False
        Me.lblTextoProtocolo.Text = "PROTOCOLO DE AUTORIZAÇÃO DA CARTA DE CORREÇÃO"
        '
        'lblNumeroProtocolo
        '
        Me.lblNumeroProtocolo.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblNumeroProtocolo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroProtocolo.LocationFloat = New DevExpress.Utils.PointFloat(203.625!, 301.2916!)
        Me.lblNumeroProtocolo.Name = "lblNumeroProtocolo"
        Me.lblNumeroProtocolo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNumeroProtocolo.SizeF = New System.Drawing.SizeF(356.5417!, 23.00003!)
        Me.lblNumeroProtocolo.StylePriority.UseBorders = False
        Me.lblNumeroProtocolo.StylePriority.UseFont = False
        Me.lblNumeroProtocolo.StylePriority.UseTextAlignment = False
        Me.lblNumeroProtocolo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'lblTextoDescricaoOcorrencia
        '
        Me.lblTextoDescricaoOcorrencia.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTextoDescricaoOcorrencia.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoDescricaoOcorrencia.LocationFloat = New DevExpress.Utils.PointFloat(10.00001!, 340.0833!)
        Me.lblTextoDescricaoOcorrencia.Multiline = True
        Me.lblTextoDescricaoOcorrencia.Name = "lblTextoDescricaoOcorrencia"
        Me.lblTextoDescricaoOcorrencia.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoDescricaoOcorrencia.SizeF = New System.Drawing.SizeF(720.9999!, 145.125!)
        Me.lblTextoDescricaoOcorrencia.StylePriority.UseBorders = False
        Me.lblTextoDescricaoOcorrencia.StylePriority.UseFont = False
        Me.lblTextoDescricaoOcorrencia.Text = "DESCRIÇÃO DA CORREÇÃO"
        '
        'lblDescricaoCarta
        '
        Me.lblDescricaoCarta.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblDescricaoCarta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoCarta.LocationFloat = New DevExpress.Utils.PointFloat(15.00015!, 361.4583!)
        Me.lblDescricaoCarta.Multiline = True
        Me.lblDescricaoCarta.Name = "lblDescricaoCarta"
        Me.lblDescricaoCarta.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDescricaoCarta.SizeF = New System.Drawing.SizeF(705.2494!, 109.4584!)
        Me.lblDescricaoCarta.StylePriority.UseBorders = False
        Me.lblDescricaoCarta.StylePriority.UseFont = False
        Me.lblDescricaoCarta.StylePriority.UseTextAlignment = False
        Me.lblDescricaoCarta.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTextoAvisoCartaCorrecao
        '
        Me.lblTextoAvisoCartaCorrecao.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTextoAvisoCartaCorrecao.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoAvisoCartaCorrecao.LocationFloat = New DevExpress.Utils.PointFloat(9.99999!, 495.8333!)
        Me.lblTextoAvisoCartaCorrecao.Multiline = True
        Me.lblTextoAvisoCartaCorrecao.Name = "lblTextoAvisoCartaCorrecao"
        Me.lblTextoAvisoCartaCorrecao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTextoAvisoCartaCorrecao.SizeF = New System.Drawing.SizeF(720.9999!, 145.125!)
        Me.lblTextoAvisoCartaCorrecao.StylePriority.UseBorders = False
        Me.lblTextoAvisoCartaCorrecao.StylePriority.UseFont = False
        Me.lblTextoAvisoCartaCorrecao.Text = resources.GetString("lblTextoAvisoCartaCorrecao.Text")
        '
        'lblVersao
        '
        Me.lblVersao.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblVersao.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.LocationFloat = New DevExpress.Utils.PointFloat(9.99999!, 4.208311!)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVersao.SizeF = New System.Drawing.SizeF(309.375!, 17.79167!)
        Me.lblVersao.StylePriority.UseBorders = False
        Me.lblVersao.StylePriority.UseFont = False
        '
        'rpt_nfe_evento
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.Margins = New System.Drawing.Printing.Margins(51, 58, 648, 32)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCnpjDestinatario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRazaoDestinatario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblChaveAcesso As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSerie As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroNota As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataEmissao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCnpjEmitente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRazaoEmitente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmbiente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoEvento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSequenciaEvento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIdEvento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDataHora As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroProtocolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoProtocolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescricaoCarta As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoDescricaoOcorrencia As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTextoAvisoCartaCorrecao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVersao As DevExpress.XtraReports.UI.XRLabel
End Class
