<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_checagemecf
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblstatus = New DevExpress.XtraBars.BarStaticItem()
        Me.lbltexto = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.prgbar = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.tmrecf = New System.Windows.Forms.Timer(Me.components)
        Me.AcBrECF = New ACBrFramework.ECF.ACBrECF()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prgbar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RibbonControl1)
        Me.Panel1.Location = New System.Drawing.Point(619, 155)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(326, 100)
        Me.Panel1.TabIndex = 2
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.lblstatus, Me.lbltexto})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.Size = New System.Drawing.Size(326, 140)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        '
        'lblstatus
        '
        Me.lblstatus.Caption = "Cydarel"
        Me.lblstatus.Id = 1
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lbltexto
        '
        Me.lbltexto.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lbltexto.Id = 2
        Me.lbltexto.Name = "lbltexto"
        Me.lbltexto.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblstatus)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lbltexto)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 71)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(362, 25)
        '
        'prgbar
        '
        Me.prgbar.EditValue = 0
        Me.prgbar.Location = New System.Drawing.Point(4, 12)
        Me.prgbar.MenuManager = Me.RibbonControl1
        Me.prgbar.Name = "prgbar"
        Me.prgbar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.prgbar.Properties.LookAndFeel.SkinName = "Blue"
        Me.prgbar.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prgbar.Size = New System.Drawing.Size(358, 33)
        Me.prgbar.TabIndex = 4
        '
        'tmrecf
        '
        Me.tmrecf.Interval = 500
        '
        'AcBrECF
        '
        Me.AcBrECF.AAC = Nothing
        Me.AcBrECF.AguardaImpressao = False
        Me.AcBrECF.ArqLOG = ""
        Me.AcBrECF.ArredondaItemMFD = False
        Me.AcBrECF.ArredondaPorQtd = False
        Me.AcBrECF.ComandoLog = ""
        Me.AcBrECF.ControlePorta = False
        Me.AcBrECF.DecimaisPreco = 3
        Me.AcBrECF.DecimaisQtd = 3
        Me.AcBrECF.DescricaoGrande = False
        Me.AcBrECF.EAD = Nothing
        Me.AcBrECF.GavetaSinalInvertido = False
        Me.AcBrECF.IgnorarTagsFormatacao = False
        Me.AcBrECF.IntervaloAposComando = 100
        Me.AcBrECF.LinhasEntreCupons = 7
        Me.AcBrECF.MaxLinhasBuffer = 0
        Me.AcBrECF.MemoParams = New String(24) {"[Cabecalho]",
            "LIN000=<center><b>Nome da Empresa</b></center>",
            "LIN001=<center>Nome da Rua , 1234  -  Bairro</center>",
            "LIN002=<center>Cidade  -  UF  -  99999-999</center>",
            "LIN003=<center>CNPJ: 01.234.567/0001-22    IE: 012.345.678.90</center>",
            "LIN004=<table width=100%><tr><td align=left><code>Data</code> <code>Hora</code></td><td align=right>COO: <b><code>NumCupom</code></b></td></tr></table>",
            "LIN005=<hr>",
            " ",
            "[Cabecalho_Item]",
            "LIN000=ITEM   CODIGO      DESCRICAO",
            "LIN001=QTD         x UNITARIO       Aliq     VALOR (R$)",
            "LIN002=<hr>",
            "MascaraItem=III CCCCCCCCCCCCCC DDDDDDDDDDDDDDDDDDDDDDDDDDDDDQQQQQQQQ UU x VVVVVVVVVVVVV AAAAAA TTTTTTTTTTTTT",
            " ",
            "[Rodape]",
            "LIN000=<hr>",
            "LIN001=<table width=100%><tr><td align=left><code>Data</code> <code>Hora</code></td><td align=right>Projeto ACBr: <b><code>ACBR</code></b></td></tr></table>",
            "LIN002=<center>Obrigado Volte Sempre</center>",
            "LIN003=<hr>",
            " ",
            "[Formato]",
            "Colunas=48",
            "HTML=1",
            "HTML_Title_Size=2",
            "HTML_Font=<font size=""2"" face=""Lucida Console"">"}
        Me.AcBrECF.Modelo = CType(13, ACBrFramework.ECF.ModeloECF)
        Me.AcBrECF.Operador = ""
        Me.AcBrECF.PaginaDeCodigo = CType(850UI, UInteger)
        Me.AcBrECF.PausaRelatorio = 5
        Me.AcBrECF.QuebraLinhaRodape = False
        Me.AcBrECF.Retentar = True
        Me.AcBrECF.RFD = Nothing
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_checagemecf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(362, 96)
        Me.ControlBox = False
        Me.Controls.Add(Me.prgbar)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frm_checagemecf"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Checagem de Ecf"
        Me.Panel1.ResumeLayout(False)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prgbar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lblstatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents prgbar As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents tmrecf As System.Windows.Forms.Timer
    Friend WithEvents AcBrECF As ACBrFramework.ECF.ACBrECF
    Friend WithEvents lbltexto As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
