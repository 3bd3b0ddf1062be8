<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_consulta_cnpj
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_consulta_cnpj))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAtualizarCaptcha = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grpcontrolConsultaCNPJ = New DevExpress.XtraEditors.GroupControl()
        Me.pctCaptcha = New DevExpress.XtraEditors.PictureEdit()
        Me.prgbarra = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.WebBrowserCNPJCatptcha = New System.Windows.Forms.WebBrowser()
        Me.btnPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCaptcha = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCNPJ = New DevExpress.XtraEditors.TextEdit()
        Me.lblCnpj = New DevExpress.XtraEditors.LabelControl()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpcontrolConsultaCNPJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpcontrolConsultaCNPJ.SuspendLayout()
        CType(Me.pctCaptcha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaptcha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCNPJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnVoltar, Me.btnAtualizarCaptcha, Me.BarStaticItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(718, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 1
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnAtualizarCaptcha
        '
        Me.btnAtualizarCaptcha.Caption = "Atualizar Captcha"
        Me.btnAtualizarCaptcha.Glyph = CType(resources.GetObject("btnAtualizarCaptcha.Glyph"), System.Drawing.Image)
        Me.btnAtualizarCaptcha.Id = 2
        Me.btnAtualizarCaptcha.LargeGlyph = CType(resources.GetObject("btnAtualizarCaptcha.LargeGlyph"), System.Drawing.Image)
        Me.btnAtualizarCaptcha.Name = "btnAtualizarCaptcha"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAtualizarCaptcha)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 437)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(718, 25)
        '
        'grpcontrolConsultaCNPJ
        '
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.pctCaptcha)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.prgbarra)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.WebBrowserCNPJCatptcha)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.btnPesquisa)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.txtCaptcha)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.LabelControl2)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.txtCNPJ)
        Me.grpcontrolConsultaCNPJ.Controls.Add(Me.lblCnpj)
        Me.grpcontrolConsultaCNPJ.Location = New System.Drawing.Point(0, 121)
        Me.grpcontrolConsultaCNPJ.Name = "grpcontrolConsultaCNPJ"
        Me.grpcontrolConsultaCNPJ.Size = New System.Drawing.Size(642, 270)
        Me.grpcontrolConsultaCNPJ.TabIndex = 2
        Me.grpcontrolConsultaCNPJ.Text = "Consulta CNPJ e Captcha"
        '
        'pctCaptcha
        '
        Me.pctCaptcha.Location = New System.Drawing.Point(12, 127)
        Me.pctCaptcha.MenuManager = Me.RibbonControl1
        Me.pctCaptcha.Name = "pctCaptcha"
        Me.pctCaptcha.Size = New System.Drawing.Size(200, 147)
        Me.pctCaptcha.TabIndex = 8
        '
        'prgbarra
        '
        Me.prgbarra.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgbarra.Appearance.Options.UseBackColor = True
        Me.prgbarra.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgbarra.AppearanceCaption.Options.UseFont = True
        Me.prgbarra.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgbarra.AppearanceDescription.Options.UseFont = True
        Me.prgbarra.Caption = "Processando"
        Me.prgbarra.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.prgbarra.Location = New System.Drawing.Point(0, 144)
        Me.prgbarra.LookAndFeel.SkinName = "Office 2013"
        Me.prgbarra.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Size = New System.Drawing.Size(452, 66)
        Me.prgbarra.TabIndex = 7
        Me.prgbarra.Text = "ProgressPanel1"
        Me.prgbarra.Visible = False
        '
        'WebBrowserCNPJCatptcha
        '
        Me.WebBrowserCNPJCatptcha.Location = New System.Drawing.Point(12, 24)
        Me.WebBrowserCNPJCatptcha.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserCNPJCatptcha.Name = "WebBrowserCNPJCatptcha"
        Me.WebBrowserCNPJCatptcha.Size = New System.Drawing.Size(280, 85)
        Me.WebBrowserCNPJCatptcha.TabIndex = 6
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Location = New System.Drawing.Point(376, 115)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(75, 23)
        Me.btnPesquisa.TabIndex = 5
        Me.btnPesquisa.Text = "Pesquisa"
        '
        'txtCaptcha
        '
        Me.txtCaptcha.Location = New System.Drawing.Point(298, 89)
        Me.txtCaptcha.MenuManager = Me.RibbonControl1
        Me.txtCaptcha.Name = "txtCaptcha"
        Me.txtCaptcha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCaptcha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCaptcha.Size = New System.Drawing.Size(153, 20)
        Me.txtCaptcha.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(298, 70)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Captcha"
        '
        'txtCNPJ
        '
        Me.txtCNPJ.EnterMoveNextControl = True
        Me.txtCNPJ.Location = New System.Drawing.Point(298, 44)
        Me.txtCNPJ.MenuManager = Me.RibbonControl1
        Me.txtCNPJ.Name = "txtCNPJ"
        Me.txtCNPJ.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCNPJ.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCNPJ.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCNPJ.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCNPJ.Properties.MaxLength = 14
        Me.txtCNPJ.Size = New System.Drawing.Size(153, 20)
        Me.txtCNPJ.TabIndex = 2
        '
        'lblCnpj
        '
        Me.lblCnpj.Location = New System.Drawing.Point(298, 25)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(25, 13)
        Me.lblCnpj.TabIndex = 1
        Me.lblCnpj.Text = "CNPJ"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_consulta_cnpj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(718, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpcontrolConsultaCNPJ)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_consulta_cnpj"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta de CNPJ"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpcontrolConsultaCNPJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpcontrolConsultaCNPJ.ResumeLayout(False)
        Me.grpcontrolConsultaCNPJ.PerformLayout()
        CType(Me.pctCaptcha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaptcha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCNPJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents grpcontrolConsultaCNPJ As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnPesquisa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCaptcha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCNPJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCnpj As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAtualizarCaptcha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents WebBrowserCNPJCatptcha As System.Windows.Forms.WebBrowser
    Friend WithEvents prgbarra As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents pctCaptcha As DevExpress.XtraEditors.PictureEdit
End Class
