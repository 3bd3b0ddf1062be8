''' <summary>
''' One detail band prints per data-source row. Each binding names a data column and must match that
''' column's name exactly.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rpt_forma_recebimento_item
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' InitializeComponent never assigns components, so it can be Nothing here.
        If disposing AndAlso components IsNot Nothing Then
            ' Reached only when Dispose is called from code with disposing True; the finalizer
            ' path passes False and skips managed components.
            components.Dispose()
        End If
        ' Runs even when disposing is False, so the base report is always released.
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
        Me.txtCodigoExterno = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBanco = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodigoExterno = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBanco = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlanosReceitas4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlanosReceitas3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlanosReceitas2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlanosReceitas1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPlano1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPlano2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPlano3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPlano4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDataAtualizacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDesconto = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDias = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDescricao = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDesconto = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDataAtualizacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDias = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlano3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlano4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOperador = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlano2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPlano1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblObservacao = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDescrição = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.lblcarteira = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDiaSemana = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCarteira = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtdiasemana = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtdiasemana, Me.txtCarteira, Me.lblDiaSemana, Me.lblcarteira, Me.txtCodigoExterno, Me.txtBanco, Me.lblCodigoExterno, Me.lblBanco, Me.txtPlanosReceitas4, Me.txtPlanosReceitas3, Me.txtPlanosReceitas2, Me.txtPlanosReceitas1, Me.XrLabel6, Me.XrLabel3, Me.XrLabel2, Me.XrLabel1, Me.XrLabel4, Me.lblPlano1, Me.lblPlano2, Me.lblPlano3, Me.lblPlano4, Me.lblDataAtualizacao, Me.lblDesconto, Me.lblDias, Me.lblDescricao, Me.txtDesconto, Me.txtDataAtualizacao, Me.txtDias, Me.txtPlano3, Me.txtPlano4, Me.txtOperador, Me.lblOperador, Me.txtPlano2, Me.txtPlano1, Me.lblObservacao, Me.XrLabel5, Me.txtDescrição})
        Me.Detail.HeightF = 125.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtCodigoExterno
        '
        Me.txtCodigoExterno.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "codigoexterno")})
        Me.txtCodigoExterno.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoExterno.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 86.54167!)
        Me.txtCodigoExterno.Name = "txtCodigoExterno"
        Me.txtCodigoExterno.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCodigoExterno.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtCodigoExterno.StylePriority.UseFont = False
        Me.txtCodigoExterno.Text = "txtCodigoExterno"
        '
        'txtBanco
        '
        Me.txtBanco.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "banco")})
        Me.txtBanco.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBanco.LocationFloat = New DevExpress.Utils.PointFloat(4.083336!, 86.54167!)
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtBanco.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtBanco.StylePriority.UseFont = False
        Me.txtBanco.Text = "txtBanco"
        '
        'lblCodigoExterno
        '
        Me.lblCodigoExterno.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoExterno.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 74.54167!)
        Me.lblCodigoExterno.Name = "lblCodigoExterno"
        Me.lblCodigoExterno.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCodigoExterno.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblCodigoExterno.StylePriority.UseFont = False
        Me.lblCodigoExterno.Text = "Código Externo"
        '
        'lblBanco
        '
        Me.lblBanco.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.LocationFloat = New DevExpress.Utils.PointFloat(4.083336!, 74.54167!)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblBanco.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblBanco.StylePriority.UseFont = False
        Me.lblBanco.Text = "Banco"
        '
        'txtPlanosReceitas4
        '
        Me.txtPlanosReceitas4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano4Despesa")})
        Me.txtPlanosReceitas4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanosReceitas4.LocationFloat = New DevExpress.Utils.PointFloat(577.0834!, 38.54167!)
        Me.txtPlanosReceitas4.Name = "txtPlanosReceitas4"
        Me.txtPlanosReceitas4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlanosReceitas4.SizeF = New System.Drawing.SizeF(191.0!, 12.0!)
        Me.txtPlanosReceitas4.StylePriority.UseFont = False
        '
        'txtPlanosReceitas3
        '
        Me.txtPlanosReceitas3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano3Despesa")})
        Me.txtPlanosReceitas3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanosReceitas3.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 38.54167!)
        Me.txtPlanosReceitas3.Name = "txtPlanosReceitas3"
        Me.txtPlanosReceitas3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlanosReceitas3.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlanosReceitas3.StylePriority.UseFont = False
        '
        'txtPlanosReceitas2
        '
        Me.txtPlanosReceitas2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano2Despesa")})
        Me.txtPlanosReceitas2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanosReceitas2.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 38.54167!)
        Me.txtPlanosReceitas2.Name = "txtPlanosReceitas2"
        Me.txtPlanosReceitas2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlanosReceitas2.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlanosReceitas2.StylePriority.UseFont = False
        '
        'txtPlanosReceitas1
        '
        Me.txtPlanosReceitas1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano1Despesa")})
        Me.txtPlanosReceitas1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanosReceitas1.LocationFloat = New DevExpress.Utils.PointFloat(4.083315!, 38.54167!)
        Me.txtPlanosReceitas1.Name = "txtPlanosReceitas1"
        Me.txtPlanosReceitas1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlanosReceitas1.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlanosReceitas1.StylePriority.UseFont = False
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 50.54167!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Plano Receitas 2"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 50.54167!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Plano Receitas 3"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(577.0834!, 50.54167!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(191.0!, 12.0!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Planos Receitas 4"
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(4.083332!, 50.54167!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Plano Receitas 1"
        '
        'XrLabel4
        '
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tipo")})
        Me.XrLabel4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(708.8751!, 98.54167!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(59.20831!, 12.0!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "XrLabel14"
        '
        'lblPlano1
        '
        Me.lblPlano1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano1.LocationFloat = New DevExpress.Utils.PointFloat(4.083333!, 26.54167!)
        Me.lblPlano1.Name = "lblPlano1"
        Me.lblPlano1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPlano1.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.lblPlano1.StylePriority.UseFont = False
        Me.lblPlano1.Text = "Plano Despesas 1"
        '
        'lblPlano2
        '
        Me.lblPlano2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano2.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 26.54167!)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPlano2.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.lblPlano2.StylePriority.UseFont = False
        Me.lblPlano2.Text = "Plano Despesas 2"
        '
        'lblPlano3
        '
        Me.lblPlano3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano3.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 26.54167!)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPlano3.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.lblPlano3.StylePriority.UseFont = False
        Me.lblPlano3.Text = "Plano Despesas 3"
        '
        'lblPlano4
        '
        Me.lblPlano4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano4.LocationFloat = New DevExpress.Utils.PointFloat(577.0834!, 26.54167!)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPlano4.SizeF = New System.Drawing.SizeF(191.0!, 12.0!)
        Me.lblPlano4.StylePriority.UseFont = False
        Me.lblPlano4.Text = "Plano Despesas 4"
        '
        'lblDataAtualizacao
        '
        Me.lblDataAtualizacao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataAtualizacao.LocationFloat = New DevExpress.Utils.PointFloat(622.0834!, 2.541672!)
        Me.lblDataAtualizacao.Name = "lblDataAtualizacao"
        Me.lblDataAtualizacao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDataAtualizacao.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblDataAtualizacao.StylePriority.UseFont = False
        Me.lblDataAtualizacao.Text = "Data Atualização"
        '
        'lblDesconto
        '
        Me.lblDesconto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesconto.LocationFloat = New DevExpress.Utils.PointFloat(366.5724!, 2.541672!)
        Me.lblDesconto.Name = "lblDesconto"
        Me.lblDesconto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDesconto.SizeF = New System.Drawing.SizeF(53.51099!, 12.0!)
        Me.lblDesconto.StylePriority.UseFont = False
        Me.lblDesconto.Text = "Desconto"
        '
        'lblDias
        '
        Me.lblDias.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDias.LocationFloat = New DevExpress.Utils.PointFloat(310.5724!, 2.541672!)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDias.SizeF = New System.Drawing.SizeF(55.0!, 12.0!)
        Me.lblDias.StylePriority.UseFont = False
        Me.lblDias.Text = "Dias"
        '
        'lblDescricao
        '
        Me.lblDescricao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.LocationFloat = New DevExpress.Utils.PointFloat(4.083333!, 2.541672!)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDescricao.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblDescricao.StylePriority.UseFont = False
        Me.lblDescricao.Text = "Descrição"
        '
        'txtDesconto
        '
        Me.txtDesconto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "desconto", "{0:0.00%}")})
        Me.txtDesconto.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesconto.LocationFloat = New DevExpress.Utils.PointFloat(366.5724!, 14.54167!)
        Me.txtDesconto.Name = "txtDesconto"
        Me.txtDesconto.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDesconto.SizeF = New System.Drawing.SizeF(60.51099!, 12.0!)
        Me.txtDesconto.StylePriority.UseFont = False
        Me.txtDesconto.Text = "txtDesconto"
        '
        'txtDataAtualizacao
        '
        Me.txtDataAtualizacao.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dataatualizacao")})
        Me.txtDataAtualizacao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataAtualizacao.LocationFloat = New DevExpress.Utils.PointFloat(622.0834!, 14.54167!)
        Me.txtDataAtualizacao.Name = "txtDataAtualizacao"
        Me.txtDataAtualizacao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDataAtualizacao.SizeF = New System.Drawing.SizeF(146.0!, 12.0!)
        Me.txtDataAtualizacao.StylePriority.UseFont = False
        Me.txtDataAtualizacao.Text = "XrLabel14"
        '
        'txtDias
        '
        Me.txtDias.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "dias")})
        Me.txtDias.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDias.LocationFloat = New DevExpress.Utils.PointFloat(310.5724!, 14.54167!)
        Me.txtDias.Name = "txtDias"
        Me.txtDias.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDias.SizeF = New System.Drawing.SizeF(55.0!, 12.0!)
        Me.txtDias.StylePriority.UseFont = False
        Me.txtDias.Text = "XrLabel14"
        '
        'txtPlano3
        '
        Me.txtPlano3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano3")})
        Me.txtPlano3.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano3.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 62.54167!)
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlano3.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlano3.StylePriority.UseFont = False
        '
        'txtPlano4
        '
        Me.txtPlano4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano4")})
        Me.txtPlano4.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano4.LocationFloat = New DevExpress.Utils.PointFloat(577.0834!, 62.54167!)
        Me.txtPlano4.Multiline = True
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlano4.SizeF = New System.Drawing.SizeF(191.0!, 12.0!)
        Me.txtPlano4.StylePriority.UseFont = False
        '
        'txtOperador
        '
        Me.txtOperador.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "operador")})
        Me.txtOperador.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperador.LocationFloat = New DevExpress.Utils.PointFloat(428.0834!, 14.54167!)
        Me.txtOperador.Name = "txtOperador"
        Me.txtOperador.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtOperador.SizeF = New System.Drawing.SizeF(193.0!, 12.0!)
        Me.txtOperador.StylePriority.UseFont = False
        Me.txtOperador.Text = "XrLabel14"
        '
        'lblOperador
        '
        Me.lblOperador.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperador.LocationFloat = New DevExpress.Utils.PointFloat(428.0834!, 2.541672!)
        Me.lblOperador.Name = "lblOperador"
        Me.lblOperador.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblOperador.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblOperador.StylePriority.UseFont = False
        Me.lblOperador.Text = "Operador"
        '
        'txtPlano2
        '
        Me.txtPlano2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano2")})
        Me.txtPlano2.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano2.LocationFloat = New DevExpress.Utils.PointFloat(195.0833!, 62.54167!)
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlano2.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlano2.StylePriority.UseFont = False
        '
        'txtPlano1
        '
        Me.txtPlano1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "plano1")})
        Me.txtPlano1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.LocationFloat = New DevExpress.Utils.PointFloat(4.083284!, 62.54167!)
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtPlano1.SizeF = New System.Drawing.SizeF(190.0!, 12.0!)
        Me.txtPlano1.StylePriority.UseFont = False
        '
        'lblObservacao
        '
        Me.lblObservacao.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.LocationFloat = New DevExpress.Utils.PointFloat(4.083333!, 98.54167!)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblObservacao.SizeF = New System.Drawing.SizeF(100.0!, 12.0!)
        Me.lblObservacao.StylePriority.UseFont = False
        Me.lblObservacao.Text = "Observação"
        '
        'XrLabel5
        '
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "observacao")})
        Me.XrLabel5.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(4.166661!, 110.5417!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(763.9167!, 12.0!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "XrLabel5"
        '
        'txtDescrição
        '
        Me.txtDescrição.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "descricao")})
        Me.txtDescrição.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescrição.LocationFloat = New DevExpress.Utils.PointFloat(4.083333!, 14.54167!)
        Me.txtDescrição.Name = "txtDescrição"
        Me.txtDescrição.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDescrição.SizeF = New System.Drawing.SizeF(305.489!, 12.0!)
        Me.txtDescrição.StylePriority.UseFont = False
        Me.txtDescrição.Text = "XrLabel14"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 10.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 10.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.EndBand = Me.Detail
        Me.XrCrossBandBox1.EndPointFloat = New DevExpress.Utils.PointFloat(0.0!, 124.75!)
        Me.XrCrossBandBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.Detail
        Me.XrCrossBandBox1.StartPointFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrCrossBandBox1.WidthF = 773.2917!
        '
        'lblcarteira
        '
        Me.lblcarteira.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcarteira.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 74.54166!)
        Me.lblcarteira.Name = "lblcarteira"
        Me.lblcarteira.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblcarteira.SizeF = New System.Drawing.SizeF(118.0!, 12.0!)
        Me.lblcarteira.StylePriority.UseFont = False
        Me.lblcarteira.Text = "Carteira"
        '
        'lblDiaSemana
        '
        Me.lblDiaSemana.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiaSemana.LocationFloat = New DevExpress.Utils.PointFloat(504.0834!, 74.54166!)
        Me.lblDiaSemana.Name = "lblDiaSemana"
        Me.lblDiaSemana.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDiaSemana.SizeF = New System.Drawing.SizeF(124.0!, 12.0!)
        Me.lblDiaSemana.StylePriority.UseFont = False
        Me.lblDiaSemana.Text = "Dias da Semana"
        '
        'txtCarteira
        '
        Me.txtCarteira.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "carteira")})
        Me.txtCarteira.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCarteira.LocationFloat = New DevExpress.Utils.PointFloat(386.0833!, 86.54167!)
        Me.txtCarteira.Name = "txtCarteira"
        Me.txtCarteira.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCarteira.SizeF = New System.Drawing.SizeF(118.0!, 12.0!)
        Me.txtCarteira.StylePriority.UseFont = False
        '
        'txtdiasemana
        '
        Me.txtdiasemana.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "diaSemana")})
        Me.txtdiasemana.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdiasemana.LocationFloat = New DevExpress.Utils.PointFloat(504.0833!, 86.5417!)
        Me.txtdiasemana.Name = "txtdiasemana"
        Me.txtdiasemana.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtdiasemana.SizeF = New System.Drawing.SizeF(124.0!, 12.0!)
        Me.txtdiasemana.StylePriority.UseFont = False
        '
        'rpt_forma_recebimento_item
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(21, 22, 10, 10)
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Detail is 125 high, holding label rows every 12 units, from 2.54 down to the notes ending at
    ''' 122.54.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' TopMargin and BottomMargin are each 10 high, matching the top and bottom values of
    ''' Margins(21, 22, 10, 10).
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Bound to "tipo" and placed at 708.88 with width 59.21, so it ends at 768.08 in the same row
    ''' as the Observação caption.
    ''' </summary>
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Plan captions and values use four columns starting at 4.08, 195.08, 386.08 and 577.08, each
    ''' 190 wide except the last at 191, so the fourth also ends at 768.08.
    ''' </summary>
    Friend WithEvents lblPlano1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlano2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlano3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPlano4 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Caption at 622.08; the value below is 146 wide, ending at 768.08.
    ''' </summary>
    Friend WithEvents lblDataAtualizacao As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Caption is 53.51 wide but the value below is 60.51, ending at 427.08, one unit before the
    ''' operator column at 428.08.
    ''' </summary>
    Friend WithEvents lblDesconto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDias As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The description value spans 4.08 to 309.57 and the days column starts at 310.57, so widening
    ''' one overlaps the other.
    ''' </summary>
    Friend WithEvents lblDescricao As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The {0:0.00%} format multiplies by 100, so desconto must hold a fraction: 0.125 prints as
    ''' 12.50%.
    ''' </summary>
    Friend WithEvents txtDesconto As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' No format string, so the bound value prints with its default text conversion.
    ''' </summary>
    Friend WithEvents txtDataAtualizacao As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDias As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlano3 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The only plan value with Multiline set, so line breaks in plano4 are kept.
    ''' </summary>
    Friend WithEvents txtPlano4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOperador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlano2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlano1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblObservacao As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Bound to "observacao" and nearly full width, filling the last row from 110.54 to 122.54.
    ''' </summary>
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The binding uses the column "descricao", not the control's accented name.
    ''' </summary>
    Friend WithEvents txtDescrição As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Its end point (124.75) sits inside the Detail height. Resizing Detail needs this box resized
    ''' too.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' The txtPlanosReceitas labels show plano1Despesa to plano4Despesa under the "Plano Despesas"
    ''' captions, while txtPlano1 to txtPlano4 sit under "Plano Receitas".
    ''' </summary>
    Friend WithEvents txtPlanosReceitas4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlanosReceitas3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlanosReceitas2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPlanosReceitas1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Row 74.54 holds the captions and row 86.54 the values for banco, codigoexterno, carteira and
    ''' diaSemana.
    ''' </summary>
    Friend WithEvents txtCodigoExterno As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBanco As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodigoExterno As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanco As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDiaSemana As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblcarteira As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Width 124 from 504.08 ends at 628.08, leaving the rest of this row empty.
    ''' </summary>
    Friend WithEvents txtdiasemana As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCarteira As DevExpress.XtraReports.UI.XRLabel
End Class
