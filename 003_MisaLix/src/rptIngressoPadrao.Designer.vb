<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptIngressoPadrao
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim QrCodeGenerator1 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptIngressoPadrao))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lbltextonumerorpscanhoto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblnumerorpscanhoto = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblvendaproibida = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblconsumidor = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblnumeroseriecanhoto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbltextoserierpscanhoto = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblcpf = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblserierps = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbltextoserierps = New DevExpress.XtraReports.UI.XRLabel()
        Me.lbltextonumerorps = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.numero_rps = New DevExpress.XtraReports.UI.XRLabel()
        Me.numero_caixa = New DevExpress.XtraReports.UI.XRLabel()
        Me.valor_unitario = New DevExpress.XtraReports.UI.XRLabel()
        Me.descricao_pagamento = New DevExpress.XtraReports.UI.XRLabel()
        Me.data_show_ingresso = New DevExpress.XtraReports.UI.XRLabel()
        Me.qrcode = New DevExpress.XtraReports.UI.XRBarCode()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.Detail.BorderWidth = 0
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lbltextonumerorpscanhoto, Me.lblnumerorpscanhoto, Me.XrLabel37, Me.XrLabel42, Me.XrLabel38, Me.XrLabel36, Me.XrLabel32, Me.XrLabel35, Me.XrLabel8, Me.XrLabel9, Me.XrLabel31, Me.XrLabel30, Me.lblvendaproibida, Me.XrLabel44, Me.XrLabel20, Me.XrLabel18, Me.XrLabel17, Me.XrLabel16, Me.XrLabel11, Me.XrLabel14, Me.lblconsumidor, Me.XrLabel41, Me.XrLabel40, Me.XrLabel39, Me.lblnumeroseriecanhoto, Me.lbltextoserierpscanhoto, Me.XrLabel34, Me.lblcpf, Me.XrLabel33, Me.lblserierps, Me.lbltextoserierps, Me.lbltextonumerorps, Me.XrLabel29, Me.XrLabel28, Me.XrLabel27, Me.XrLabel26, Me.XrLabel25, Me.XrLabel24, Me.XrLabel23, Me.XrLabel22, Me.XrLabel21, Me.XrLabel19, Me.XrLabel13, Me.XrLabel12, Me.XrLabel15, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1, Me.numero_rps, Me.numero_caixa, Me.valor_unitario, Me.descricao_pagamento, Me.data_show_ingresso, Me.qrcode})
        Me.Detail.Dpi = 96.0!
        Me.Detail.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Detail.HeightF = 192.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 96.0!)
        Me.Detail.StylePriority.UseBorders = False
        Me.Detail.StylePriority.UseBorderWidth = False
        Me.Detail.StylePriority.UseFont = False
        Me.Detail.StylePriority.UsePadding = False
        Me.Detail.StylePriority.UseTextAlignment = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        '
        'lbltextonumerorpscanhoto
        '
        Me.lbltextonumerorpscanhoto.CanGrow = False
        Me.lbltextonumerorpscanhoto.Dpi = 96.0!
        Me.lbltextonumerorpscanhoto.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextonumerorpscanhoto.LocationFloat = New DevExpress.Utils.PointFloat(245.0!, 27.83963!)
        Me.lbltextonumerorpscanhoto.Name = "lbltextonumerorpscanhoto"
        Me.lbltextonumerorpscanhoto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lbltextonumerorpscanhoto.Scripts.OnBeforePrint = "lbltextonumerorps_BeforePrint"
        Me.lbltextonumerorpscanhoto.SizeF = New System.Drawing.SizeF(44.0!, 11.52026!)
        Me.lbltextonumerorpscanhoto.StylePriority.UseFont = False
        Me.lbltextonumerorpscanhoto.Text = "RPS:"
        Me.lbltextonumerorpscanhoto.Visible = False
        '
        'lblnumerorpscanhoto
        '
        Me.lblnumerorpscanhoto.CanGrow = False
        Me.lblnumerorpscanhoto.Dpi = 96.0!
        Me.lblnumerorpscanhoto.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnumerorpscanhoto.LocationFloat = New DevExpress.Utils.PointFloat(246.0!, 41.84019!)
        Me.lblnumerorpscanhoto.Name = "lblnumerorpscanhoto"
        Me.lblnumerorpscanhoto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblnumerorpscanhoto.Scripts.OnBeforePrint = "lbltextonumerorps_BeforePrint"
        Me.lblnumerorpscanhoto.SizeF = New System.Drawing.SizeF(44.0!, 11.52026!)
        Me.lblnumerorpscanhoto.StylePriority.UseFont = False
        Me.lblnumerorpscanhoto.Text = "RPS:"
        Me.lblnumerorpscanhoto.Visible = False
        '
        'XrLabel37
        '
        Me.XrLabel37.CanGrow = False
        Me.XrLabel37.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.datahora")})
        Me.XrLabel37.Dpi = 96.0!
        Me.XrLabel37.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel37.LocationFloat = New DevExpress.Utils.PointFloat(688.0!, 83.7198!)
        Me.XrLabel37.Name = "XrLabel37"
        Me.XrLabel37.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel37.SizeF = New System.Drawing.SizeF(96.0!, 11.08!)
        Me.XrLabel37.StylePriority.UseFont = False
        Me.XrLabel37.StylePriority.UseTextAlignment = False
        Me.XrLabel37.Text = "XrLabel39"
        Me.XrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel42
        '
        Me.XrLabel42.CanGrow = False
        Me.XrLabel42.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.codigo_operador")})
        Me.XrLabel42.Dpi = 96.0!
        Me.XrLabel42.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel42.LocationFloat = New DevExpress.Utils.PointFloat(718.0!, 73.48012!)
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel42.SizeF = New System.Drawing.SizeF(64.0!, 10.0!)
        Me.XrLabel42.StylePriority.UseFont = False
        Me.XrLabel42.StylePriority.UseTextAlignment = False
        Me.XrLabel42.Text = "XrLabel6"
        Me.XrLabel42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel38
        '
        Me.XrLabel38.CanGrow = False
        Me.XrLabel38.Dpi = 96.0!
        Me.XrLabel38.LocationFloat = New DevExpress.Utils.PointFloat(688.0!, 72.72011!)
        Me.XrLabel38.Name = "XrLabel38"
        Me.XrLabel38.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel38.SizeF = New System.Drawing.SizeF(30.0!, 10.76001!)
        Me.XrLabel38.StylePriority.UseTextAlignment = False
        Me.XrLabel38.Text = "Op:"
        Me.XrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel36
        '
        Me.XrLabel36.CanGrow = False
        Me.XrLabel36.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_ingresso", "{0:00000000000000}")})
        Me.XrLabel36.Dpi = 96.0!
        Me.XrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 159.3201!)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel36.SizeF = New System.Drawing.SizeF(96.0!, 16.35999!)
        Me.XrLabel36.StylePriority.UseTextAlignment = False
        Me.XrLabel36.Text = "XrLabel16"
        Me.XrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel32
        '
        Me.XrLabel32.CanGrow = False
        Me.XrLabel32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_pedido")})
        Me.XrLabel32.Dpi = 96.0!
        Me.XrLabel32.LocationFloat = New DevExpress.Utils.PointFloat(716.0!, 148.5601!)
        Me.XrLabel32.Name = "XrLabel32"
        Me.XrLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel32.SizeF = New System.Drawing.SizeF(66.0!, 10.76001!)
        Me.XrLabel32.StylePriority.UseTextAlignment = False
        Me.XrLabel32.Text = "XrLabel20"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel35
        '
        Me.XrLabel35.CanGrow = False
        Me.XrLabel35.Dpi = 96.0!
        Me.XrLabel35.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 148.5601!)
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel35.SizeF = New System.Drawing.SizeF(30.0!, 10.76001!)
        Me.XrLabel35.StylePriority.UseTextAlignment = False
        Me.XrLabel35.Text = "Ctrl:"
        Me.XrLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_rps", "{0:000000000000}")})
        Me.XrLabel8.Dpi = 96.0!
        Me.XrLabel8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(715.0!, 126.2798!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel8.Scripts.OnBeforePrint = "numero_rps_BeforePrint"
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(69.0!, 11.52026!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "numero_rps"
        '
        'XrLabel9
        '
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Dpi = 96.0!
        Me.XrLabel9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(687.0!, 126.2798!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel9.Scripts.OnBeforePrint = "lbltextonumerorps_BeforePrint"
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(28.0!, 11.52026!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "RPS:"
        '
        'XrLabel31
        '
        Me.XrLabel31.Angle = 90.0!
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.Dpi = 96.0!
        Me.XrLabel31.LocationFloat = New DevExpress.Utils.PointFloat(137.0!, 120.08!)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel31.SizeF = New System.Drawing.SizeF(13.0!, 54.15991!)
        Me.XrLabel31.StylePriority.UseTextAlignment = False
        Me.XrLabel31.Text = "Telefone:"
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel30
        '
        Me.XrLabel30.Angle = 90.0!
        Me.XrLabel30.CanGrow = False
        Me.XrLabel30.Dpi = 96.0!
        Me.XrLabel30.LocationFloat = New DevExpress.Utils.PointFloat(109.0!, 150.8799!)
        Me.XrLabel30.Name = "XrLabel30"
        Me.XrLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel30.SizeF = New System.Drawing.SizeF(13.0!, 23.36!)
        Me.XrLabel30.StylePriority.UseTextAlignment = False
        Me.XrLabel30.Text = "Nº"
        Me.XrLabel30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblvendaproibida
        '
        Me.lblvendaproibida.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblvendaproibida.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblvendaproibida.BorderWidth = 3
        Me.lblvendaproibida.Dpi = 96.0!
        Me.lblvendaproibida.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvendaproibida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblvendaproibida.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 123.9597!)
        Me.lblvendaproibida.Name = "lblvendaproibida"
        Me.lblvendaproibida.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblvendaproibida.Scripts.OnBeforePrint = "lblvendaproibida_BeforePrint"
        Me.lblvendaproibida.SizeF = New System.Drawing.SizeF(220.0!, 33.6002!)
        Me.lblvendaproibida.StylePriority.UseBorderColor = False
        Me.lblvendaproibida.StylePriority.UseBorders = False
        Me.lblvendaproibida.StylePriority.UseBorderWidth = False
        Me.lblvendaproibida.StylePriority.UseFont = False
        Me.lblvendaproibida.StylePriority.UseForeColor = False
        Me.lblvendaproibida.StylePriority.UseTextAlignment = False
        Me.lblvendaproibida.Text = "VENDA PROIBIDA"
        Me.lblvendaproibida.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblvendaproibida.Visible = False
        '
        'XrLabel44
        '
        Me.XrLabel44.Angle = 90.0!
        Me.XrLabel44.CanGrow = False
        Me.XrLabel44.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.telefone_empresa")})
        Me.XrLabel44.Dpi = 96.0!
        Me.XrLabel44.LocationFloat = New DevExpress.Utils.PointFloat(137.0!, 17.27989!)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel44.SizeF = New System.Drawing.SizeF(12.0!, 102.8001!)
        Me.XrLabel44.StylePriority.UseTextAlignment = False
        Me.XrLabel44.Text = "XrLabel44"
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel20
        '
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_pedido")})
        Me.XrLabel20.Dpi = 96.0!
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(383.0!, 163.1599!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(66.0!, 10.76001!)
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "XrLabel20"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.Dpi = 96.0!
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(353.0!, 163.1599!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(30.0!, 10.76001!)
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Ctrl:"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel17.BorderWidth = 1
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Dpi = 96.0!
        Me.XrLabel17.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 163.1599!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel17.Scripts.OnAfterPrint = "lblconsumidor_AfterPrint"
        Me.XrLabel17.Scripts.OnTextChanged = "lblconsumidor_TextChanged"
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(95.0!, 11.08002!)
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseBorderWidth = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Sistema Garçom Web"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel16
        '
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_ingresso", "{0:00000000000000}")})
        Me.XrLabel16.Dpi = 96.0!
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(450.0!, 157.5599!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(96.0!, 16.35999!)
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "XrLabel16"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel11
        '
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.horashow_extenso")})
        Me.XrLabel11.Dpi = 96.0!
        Me.XrLabel11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(194.0!, 41.84019!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(52.0!, 22.08!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "XrLabel3"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel14
        '
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.dia_extenso")})
        Me.XrLabel14.Dpi = 96.0!
        Me.XrLabel14.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 41.84019!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(44.0!, 22.08!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "XrLabel8"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblconsumidor
        '
        Me.lblconsumidor.CanGrow = False
        Me.lblconsumidor.Dpi = 96.0!
        Me.lblconsumidor.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblconsumidor.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 111.3196!)
        Me.lblconsumidor.Name = "lblconsumidor"
        Me.lblconsumidor.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblconsumidor.Scripts.OnAfterPrint = "lblconsumidor_AfterPrint"
        Me.lblconsumidor.Scripts.OnTextChanged = "lblconsumidor_TextChanged"
        Me.lblconsumidor.SizeF = New System.Drawing.SizeF(66.0!, 18.32007!)
        Me.lblconsumidor.StylePriority.UseFont = False
        Me.lblconsumidor.StylePriority.UseTextAlignment = False
        Me.lblconsumidor.Text = "Consumidor:"
        Me.lblconsumidor.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel41
        '
        Me.XrLabel41.CanGrow = False
        Me.XrLabel41.Dpi = 96.0!
        Me.XrLabel41.LocationFloat = New DevExpress.Utils.PointFloat(245.0!, 163.4799!)
        Me.XrLabel41.Name = "XrLabel41"
        Me.XrLabel41.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel41.SizeF = New System.Drawing.SizeF(30.0!, 10.76001!)
        Me.XrLabel41.StylePriority.UseTextAlignment = False
        Me.XrLabel41.Text = "Op:"
        Me.XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel40
        '
        Me.XrLabel40.CanGrow = False
        Me.XrLabel40.Dpi = 96.0!
        Me.XrLabel40.LocationFloat = New DevExpress.Utils.PointFloat(302.0!, 164.24!)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel40.SizeF = New System.Drawing.SizeF(30.0!, 10.76001!)
        Me.XrLabel40.StylePriority.UseTextAlignment = False
        Me.XrLabel40.Text = "Cx:"
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel39
        '
        Me.XrLabel39.CanGrow = False
        Me.XrLabel39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.datahora")})
        Me.XrLabel39.Dpi = 96.0!
        Me.XrLabel39.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel39.LocationFloat = New DevExpress.Utils.PointFloat(546.0!, 162.8399!)
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel39.SizeF = New System.Drawing.SizeF(98.0!, 11.08!)
        Me.XrLabel39.StylePriority.UseFont = False
        Me.XrLabel39.StylePriority.UseTextAlignment = False
        Me.XrLabel39.Text = "XrLabel39"
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblnumeroseriecanhoto
        '
        Me.lblnumeroseriecanhoto.CanGrow = False
        Me.lblnumeroseriecanhoto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.rps_serie", "{0:00000}")})
        Me.lblnumeroseriecanhoto.Dpi = 96.0!
        Me.lblnumeroseriecanhoto.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnumeroseriecanhoto.LocationFloat = New DevExpress.Utils.PointFloat(715.0!, 137.8001!)
        Me.lblnumeroseriecanhoto.Name = "lblnumeroseriecanhoto"
        Me.lblnumeroseriecanhoto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblnumeroseriecanhoto.Scripts.OnBeforePrint = "lblnumeroseriecanhoto_BeforePrint"
        Me.lblnumeroseriecanhoto.SizeF = New System.Drawing.SizeF(69.0!, 10.76001!)
        Me.lblnumeroseriecanhoto.StylePriority.UseFont = False
        Me.lblnumeroseriecanhoto.StylePriority.UseTextAlignment = False
        Me.lblnumeroseriecanhoto.Text = "XrLabel32"
        Me.lblnumeroseriecanhoto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lbltextoserierpscanhoto
        '
        Me.lbltextoserierpscanhoto.CanGrow = False
        Me.lbltextoserierpscanhoto.Dpi = 96.0!
        Me.lbltextoserierpscanhoto.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextoserierpscanhoto.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 137.8001!)
        Me.lbltextoserierpscanhoto.Name = "lbltextoserierpscanhoto"
        Me.lbltextoserierpscanhoto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lbltextoserierpscanhoto.Scripts.OnBeforePrint = "lbltextoserierpscanhoto_BeforePrint"
        Me.lbltextoserierpscanhoto.SizeF = New System.Drawing.SizeF(29.0!, 10.75989!)
        Me.lbltextoserierpscanhoto.StylePriority.UseFont = False
        Me.lbltextoserierpscanhoto.StylePriority.UseTextAlignment = False
        Me.lbltextoserierpscanhoto.Text = "Série"
        Me.lbltextoserierpscanhoto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel34
        '
        Me.XrLabel34.CanGrow = False
        Me.XrLabel34.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.dia_extenso")})
        Me.XrLabel34.Dpi = 96.0!
        Me.XrLabel34.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel34.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 44.5199!)
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel34.SizeF = New System.Drawing.SizeF(44.0!, 14.0!)
        Me.XrLabel34.StylePriority.UseFont = False
        Me.XrLabel34.StylePriority.UseTextAlignment = False
        Me.XrLabel34.Text = "XrLabel8"
        Me.XrLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblcpf
        '
        Me.lblcpf.CanGrow = False
        Me.lblcpf.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.cpf_cnpj")})
        Me.lblcpf.Dpi = 96.0!
        Me.lblcpf.LocationFloat = New DevExpress.Utils.PointFloat(216.0!, 111.3196!)
        Me.lblcpf.Name = "lblcpf"
        Me.lblcpf.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblcpf.Scripts.OnBeforePrint = "lblcpf_BeforePrint"
        Me.lblcpf.Scripts.OnDraw = "lblcpf_Draw"
        Me.lblcpf.SizeF = New System.Drawing.SizeF(116.0!, 18.32007!)
        Me.lblcpf.StylePriority.UseTextAlignment = False
        Me.lblcpf.Text = "lblcpf"
        Me.lblcpf.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel33
        '
        Me.XrLabel33.CanGrow = False
        Me.XrLabel33.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.pacote_impressao")})
        Me.XrLabel33.Dpi = 96.0!
        Me.XrLabel33.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 108.7998!)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel33.SizeF = New System.Drawing.SizeF(96.0!, 15.48005!)
        Me.XrLabel33.StylePriority.UseTextAlignment = False
        Me.XrLabel33.Text = "XrLabel33"
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblserierps
        '
        Me.lblserierps.CanGrow = False
        Me.lblserierps.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.rps_serie", "{0:00000}")})
        Me.lblserierps.Dpi = 96.0!
        Me.lblserierps.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblserierps.LocationFloat = New DevExpress.Utils.PointFloat(216.0!, 142.16!)
        Me.lblserierps.Name = "lblserierps"
        Me.lblserierps.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblserierps.Scripts.OnBeforePrint = "lblserierps_BeforePrint"
        Me.lblserierps.SizeF = New System.Drawing.SizeF(74.0!, 11.24009!)
        Me.lblserierps.StylePriority.UseFont = False
        Me.lblserierps.Text = "lblserierps"
        '
        'lbltextoserierps
        '
        Me.lbltextoserierps.CanGrow = False
        Me.lbltextoserierps.Dpi = 96.0!
        Me.lbltextoserierps.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextoserierps.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 142.16!)
        Me.lbltextoserierps.Name = "lbltextoserierps"
        Me.lbltextoserierps.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lbltextoserierps.Scripts.OnBeforePrint = "lbltextoserierps_BeforePrint"
        Me.lbltextoserierps.SizeF = New System.Drawing.SizeF(66.0!, 11.24009!)
        Me.lbltextoserierps.StylePriority.UseFont = False
        Me.lbltextoserierps.Text = "Série Rps:"
        '
        'lbltextonumerorps
        '
        Me.lbltextonumerorps.CanGrow = False
        Me.lbltextonumerorps.Dpi = 96.0!
        Me.lbltextonumerorps.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltextonumerorps.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 130.6397!)
        Me.lbltextonumerorps.Name = "lbltextonumerorps"
        Me.lbltextonumerorps.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lbltextonumerorps.Scripts.OnBeforePrint = "lbltextonumerorps_BeforePrint"
        Me.lbltextonumerorps.SizeF = New System.Drawing.SizeF(44.0!, 11.52026!)
        Me.lbltextonumerorps.StylePriority.UseFont = False
        Me.lbltextonumerorps.Text = "RPS:"
        '
        'XrLabel29
        '
        Me.XrLabel29.Angle = 90.0!
        Me.XrLabel29.CanGrow = False
        Me.XrLabel29.Dpi = 96.0!
        Me.XrLabel29.LocationFloat = New DevExpress.Utils.PointFloat(64.0!, 62.5999!)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel29.SizeF = New System.Drawing.SizeF(16.0!, 28.08!)
        Me.XrLabel29.Text = "Ccm:"
        '
        'XrLabel28
        '
        Me.XrLabel28.Angle = 90.0!
        Me.XrLabel28.CanGrow = False
        Me.XrLabel28.Dpi = 96.0!
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(63.0!, 152.92!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(17.0!, 22.08002!)
        Me.XrLabel28.Text = "Im:"
        '
        'XrLabel27
        '
        Me.XrLabel27.Angle = 90.0!
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.Dpi = 96.0!
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(46.0!, 152.1599!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(17.0!, 22.08002!)
        Me.XrLabel27.Text = "Ie:"
        '
        'XrLabel26
        '
        Me.XrLabel26.Angle = 90.0!
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.Dpi = 96.0!
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(27.0!, 142.16!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(17.0!, 32.83989!)
        Me.XrLabel26.Text = "Cnpj:"
        '
        'XrLabel25
        '
        Me.XrLabel25.Angle = 90.0!
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.cnpj_empresa")})
        Me.XrLabel25.Dpi = 96.0!
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(27.0!, 15.32001!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(20.0!, 126.84!)
        Me.XrLabel25.Text = "XrLabel25"
        '
        'XrLabel24
        '
        Me.XrLabel24.Angle = 90.0!
        Me.XrLabel24.CanGrow = False
        Me.XrLabel24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.ccm_empresa")})
        Me.XrLabel24.Dpi = 96.0!
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(64.0!, 17.27989!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(16.0!, 45.32001!)
        Me.XrLabel24.Text = "XrLabel24"
        '
        'XrLabel23
        '
        Me.XrLabel23.Angle = 90.0!
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.im_empresa")})
        Me.XrLabel23.Dpi = 96.0!
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(64.0!, 90.6799!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(16.0!, 61.23994!)
        Me.XrLabel23.Text = "XrLabel23"
        '
        'XrLabel22
        '
        Me.XrLabel22.Angle = 90.0!
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.ie_empresa")})
        Me.XrLabel22.Dpi = 96.0!
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(47.0!, 17.27989!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(17.0!, 134.64!)
        Me.XrLabel22.Text = "XrLabel22"
        '
        'XrLabel21
        '
        Me.XrLabel21.Angle = 90.0!
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.razao_social")})
        Me.XrLabel21.Dpi = 96.0!
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(12.5!, 15.32001!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(14.5!, 159.68!)
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "XrLabel21"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel19
        '
        Me.XrLabel19.Angle = 90.0!
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.cidade_empresa")})
        Me.XrLabel19.Dpi = 96.0!
        Me.XrLabel19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(124.0!, 17.27989!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(13.0!, 157.7201!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "XrLabel19"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel13
        '
        Me.XrLabel13.Angle = 90.0!
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_empresa")})
        Me.XrLabel13.Dpi = 96.0!
        Me.XrLabel13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(109.0!, 106.5199!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(13.0!, 43.1599!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "XrLabel13"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel12
        '
        Me.XrLabel12.Angle = 90.0!
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.endereco_empresa")})
        Me.XrLabel12.Dpi = 96.0!
        Me.XrLabel12.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(80.0!, 17.27989!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(29.0!, 156.96!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "XrLabel12"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        '
        'XrLabel15
        '
        Me.XrLabel15.Angle = 90.0!
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.bairro_empresa")})
        Me.XrLabel15.Dpi = 96.0!
        Me.XrLabel15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(109.0!, 17.27989!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(13.0!, 89.24001!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "XrLabel15"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomCenter
        '
        'XrLabel6
        '
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.codigo_operador")})
        Me.XrLabel6.Dpi = 96.0!
        Me.XrLabel6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(275.0!, 164.24!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(27.0!, 10.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "XrLabel6"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel5
        '
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.descricao_produto")})
        Me.XrLabel5.Dpi = 96.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 94.80011!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(98.0!, 13.99969!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "XrLabel5"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel4
        '
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.valor_unitario", "{0:R$ 0.00}")})
        Me.XrLabel4.Dpi = 96.0!
        Me.XrLabel4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 58.72011!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(98.0!, 14.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "XrLabel4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel3
        '
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.horashow_extenso")})
        Me.XrLabel3.Dpi = 96.0!
        Me.XrLabel3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(730.0!, 43.71988!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(52.0!, 14.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "XrLabel3"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel2
        '
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.data_show", "{0:dd/MM/yyyy}")})
        Me.XrLabel2.Dpi = 96.0!
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 29.63988!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(98.0!, 14.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "XrLabel2"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_show")})
        Me.XrLabel1.Dpi = 96.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(686.0!, 15.32001!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(98.0!, 14.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "XrLabel1"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'numero_rps
        '
        Me.numero_rps.CanGrow = False
        Me.numero_rps.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_rps", "{0:000000000000}")})
        Me.numero_rps.Dpi = 96.0!
        Me.numero_rps.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numero_rps.LocationFloat = New DevExpress.Utils.PointFloat(194.0!, 130.6397!)
        Me.numero_rps.Name = "numero_rps"
        Me.numero_rps.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.numero_rps.Scripts.OnBeforePrint = "numero_rps_BeforePrint"
        Me.numero_rps.SizeF = New System.Drawing.SizeF(138.0!, 11.52026!)
        Me.numero_rps.StylePriority.UseFont = False
        Me.numero_rps.Text = "numero_rps"
        '
        'numero_caixa
        '
        Me.numero_caixa.CanGrow = False
        Me.numero_caixa.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.numero_caixa")})
        Me.numero_caixa.Dpi = 96.0!
        Me.numero_caixa.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numero_caixa.LocationFloat = New DevExpress.Utils.PointFloat(332.0!, 164.24!)
        Me.numero_caixa.Name = "numero_caixa"
        Me.numero_caixa.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.numero_caixa.SizeF = New System.Drawing.SizeF(21.0!, 10.76015!)
        Me.numero_caixa.StylePriority.UseFont = False
        Me.numero_caixa.StylePriority.UseTextAlignment = False
        Me.numero_caixa.Text = "numero_caixa"
        Me.numero_caixa.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'valor_unitario
        '
        Me.valor_unitario.CanGrow = False
        Me.valor_unitario.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.valor_unitario", "{0:R$ 0.00}")})
        Me.valor_unitario.Dpi = 96.0!
        Me.valor_unitario.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor_unitario.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 86.7198!)
        Me.valor_unitario.Name = "valor_unitario"
        Me.valor_unitario.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.valor_unitario.SizeF = New System.Drawing.SizeF(120.0!, 22.08!)
        Me.valor_unitario.StylePriority.UseFont = False
        Me.valor_unitario.StylePriority.UseTextAlignment = False
        Me.valor_unitario.Text = "valor_unitario"
        Me.valor_unitario.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'descricao_pagamento
        '
        Me.descricao_pagamento.CanGrow = False
        Me.descricao_pagamento.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.descricao_produto")})
        Me.descricao_pagamento.Dpi = 96.0!
        Me.descricao_pagamento.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descricao_pagamento.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 64.63979!)
        Me.descricao_pagamento.Name = "descricao_pagamento"
        Me.descricao_pagamento.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.descricao_pagamento.SizeF = New System.Drawing.SizeF(120.0!, 22.08!)
        Me.descricao_pagamento.StylePriority.UseFont = False
        Me.descricao_pagamento.StylePriority.UseTextAlignment = False
        Me.descricao_pagamento.Text = "descricao_pagamento"
        Me.descricao_pagamento.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'data_show_ingresso
        '
        Me.data_show_ingresso.CanGrow = False
        Me.data_show_ingresso.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.data_show")})
        Me.data_show_ingresso.Dpi = 96.0!
        Me.data_show_ingresso.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.data_show_ingresso.LocationFloat = New DevExpress.Utils.PointFloat(150.0!, 17.27989!)
        Me.data_show_ingresso.Name = "data_show_ingresso"
        Me.data_show_ingresso.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.data_show_ingresso.SizeF = New System.Drawing.SizeF(84.0!, 22.08!)
        Me.data_show_ingresso.StylePriority.UseFont = False
        Me.data_show_ingresso.StylePriority.UseTextAlignment = False
        Me.data_show_ingresso.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.data_show_ingresso.WordWrap = False
        '
        'qrcode
        '
        Me.qrcode.AutoModule = True
        Me.qrcode.BorderColor = System.Drawing.Color.Black
        Me.qrcode.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "gw_bilheteiro_gerado.link_provedor")})
        Me.qrcode.Dpi = 96.0!
        Me.qrcode.ForeColor = System.Drawing.Color.Black
        Me.qrcode.LocationFloat = New DevExpress.Utils.PointFloat(332.0!, 58.72011!)
        Me.qrcode.Module = 1.0!
        Me.qrcode.Name = "qrcode"
        Me.qrcode.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 96.0!)
        Me.qrcode.ShowText = False
        Me.qrcode.SizeF = New System.Drawing.SizeF(116.0!, 101.9202!)
        Me.qrcode.StylePriority.UseBorderColor = False
        Me.qrcode.StylePriority.UseForeColor = False
        Me.qrcode.StylePriority.UseTextAlignment = False
        QrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.[Byte]
        QrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version4
        Me.qrcode.Symbology = QrCodeGenerator1
        Me.qrcode.Text = "qrcode"
        Me.qrcode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 96.0!
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 96.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 96.0!
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 96.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.BottomMargin.Visible = False
        '
        'rptIngressoPadrao
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.BorderWidth = 0
        Me.Dpi = 96.0!
        Me.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
        Me.PageHeight = 1152
        Me.PageWidth = 794
        Me.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.Pixels
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Scripts.OnDataSourceRowChanged = "rptIngressoPadrao_DataSourceRowChanged"
        Me.ScriptsSource = resources.GetString("$this.ScriptsSource")
        Me.ShowPreviewMarginLines = False
        Me.ShowPrintMarginsWarning = False
        Me.ShowPrintStatusDialog = False
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents qrcode As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents data_show_ingresso As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents descricao_pagamento As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents valor_unitario As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents numero_caixa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents numero_rps As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbltextonumerorps As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblserierps As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbltextoserierps As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblcpf As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblnumeroseriecanhoto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbltextoserierpscanhoto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblconsumidor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblvendaproibida As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblnumerorpscanhoto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbltextonumerorpscanhoto As DevExpress.XtraReports.UI.XRLabel

End Class
