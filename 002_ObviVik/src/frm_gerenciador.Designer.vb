<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerenciador
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlLog = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblhora = New DevExpress.XtraBars.BarStaticItem()
        Me.lblversao = New DevExpress.XtraBars.BarStaticItem()
        Me.lblservidor = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.lblnumerocaixa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tmrhora = New System.Windows.Forms.Timer(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.tmrOperacoes = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.prgbarra = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.grdControlLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.prgbarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(1011, 281)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "CONSULTA SAT"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(865, 281)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "ATIVAR SAT"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(1157, 281)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "CONSULTA OPERACIONAL"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(1303, 281)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton4.TabIndex = 3
        Me.SimpleButton4.Text = "CONSULTA SESSAO"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(1449, 281)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton5.TabIndex = 4
        Me.SimpleButton5.Text = "CONFIGURA REDE"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(865, 333)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton6.TabIndex = 5
        Me.SimpleButton6.Text = "ASSOCIAR SOFTWARE"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(1011, 333)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton7.TabIndex = 6
        Me.SimpleButton7.Text = "BLOQUEAR SAT"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(1157, 333)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton8.TabIndex = 7
        Me.SimpleButton8.Text = "DESBLOQUEAR SAT"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(1303, 333)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton9.TabIndex = 8
        Me.SimpleButton9.Text = "TROCAR CODIGO"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(1449, 333)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton10.TabIndex = 9
        Me.SimpleButton10.Text = "ATUALIZA SAT"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Location = New System.Drawing.Point(865, 387)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton11.TabIndex = 10
        Me.SimpleButton11.Text = "EXTRAIR LOG"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Location = New System.Drawing.Point(1011, 387)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton12.TabIndex = 11
        Me.SimpleButton12.Text = "ComunicarCertificadoICPBRASIL "
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Location = New System.Drawing.Point(1157, 387)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton13.TabIndex = 12
        Me.SimpleButton13.Text = "TESTE FIM A FM"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Location = New System.Drawing.Point(1303, 387)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton14.TabIndex = 13
        Me.SimpleButton14.Text = "EVETUAR VENDA"
        '
        'grdControlLog
        '
        Me.grdControlLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlLog.Location = New System.Drawing.Point(2, 24)
        Me.grdControlLog.MainView = Me.grdViewLog
        Me.grdControlLog.Name = "grdControlLog"
        Me.grdControlLog.Size = New System.Drawing.Size(840, 434)
        Me.grdControlLog.TabIndex = 14
        Me.grdControlLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLog})
        '
        'grdViewLog
        '
        Me.grdViewLog.GridControl = Me.grdControlLog
        Me.grdViewLog.Name = "grdViewLog"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Location = New System.Drawing.Point(1449, 387)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(140, 23)
        Me.SimpleButton15.TabIndex = 15
        Me.SimpleButton15.Text = "CANCELA VENDA"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.lblhora, Me.lblversao, Me.lblservidor, Me.BarButtonItem1, Me.lblnumerocaixa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(844, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Sat/NFc-e/NFe"
        Me.BarStaticItem1.Glyph = CType(resources.GetObject("BarStaticItem1.Glyph"), System.Drawing.Image)
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.LargeGlyph = CType(resources.GetObject("BarStaticItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblhora
        '
        Me.lblhora.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblhora.Glyph = CType(resources.GetObject("lblhora.Glyph"), System.Drawing.Image)
        Me.lblhora.Id = 2
        Me.lblhora.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhora.ItemAppearance.Normal.Options.UseFont = True
        Me.lblhora.LargeGlyph = CType(resources.GetObject("lblhora.LargeGlyph"), System.Drawing.Image)
        Me.lblhora.Name = "lblhora"
        Me.lblhora.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblversao
        '
        Me.lblversao.Glyph = CType(resources.GetObject("lblversao.Glyph"), System.Drawing.Image)
        Me.lblversao.Id = 3
        Me.lblversao.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversao.ItemAppearance.Normal.Options.UseFont = True
        Me.lblversao.LargeGlyph = CType(resources.GetObject("lblversao.LargeGlyph"), System.Drawing.Image)
        Me.lblversao.Name = "lblversao"
        Me.lblversao.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblservidor
        '
        Me.lblservidor.Glyph = CType(resources.GetObject("lblservidor.Glyph"), System.Drawing.Image)
        Me.lblservidor.Id = 4
        Me.lblservidor.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblservidor.ItemAppearance.Normal.Options.UseFont = True
        Me.lblservidor.LargeGlyph = CType(resources.GetObject("lblservidor.LargeGlyph"), System.Drawing.Image)
        Me.lblservidor.Name = "lblservidor"
        Me.lblservidor.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "FECHAR"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 5
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblnumerocaixa
        '
        Me.lblnumerocaixa.Glyph = CType(resources.GetObject("lblnumerocaixa.Glyph"), System.Drawing.Image)
        Me.lblnumerocaixa.Id = 6
        Me.lblnumerocaixa.LargeGlyph = CType(resources.GetObject("lblnumerocaixa.LargeGlyph"), System.Drawing.Image)
        Me.lblnumerocaixa.Name = "lblnumerocaixa"
        Me.lblnumerocaixa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblhora)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblversao)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblservidor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblnumerocaixa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 575)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(844, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'tmrhora
        '
        Me.tmrhora.Interval = 1000
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Image = CType(resources.GetObject("GroupControl1.AppearanceCaption.Image"), System.Drawing.Image)
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.AppearanceCaption.Options.UseImage = True
        Me.GroupControl1.CaptionImage = CType(resources.GetObject("GroupControl1.CaptionImage"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.grdControlLog)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(844, 460)
        Me.GroupControl1.TabIndex = 16
        Me.GroupControl1.Text = "Log de Comandos"
        '
        'tmrOperacoes
        '
        Me.tmrOperacoes.Interval = 500
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'prgbarra
        '
        Me.prgbarra.EditValue = 1
        Me.prgbarra.Location = New System.Drawing.Point(499, 579)
        Me.prgbarra.MenuManager = Me.RibbonControl1
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Properties.Minimum = 1
        Me.prgbarra.Size = New System.Drawing.Size(188, 18)
        Me.prgbarra.TabIndex = 19
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 600)
        Me.Controls.Add(Me.prgbarra)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.SimpleButton15)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.SimpleButton13)
        Me.Controls.Add(Me.SimpleButton12)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador Cupom Eletrônico"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.grdControlLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.prgbarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlLog As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewLog As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblhora As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tmrhora As System.Windows.Forms.Timer
    Friend WithEvents lblversao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblservidor As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents tmrOperacoes As System.Windows.Forms.Timer
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents prgbarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblnumerocaixa As DevExpress.XtraBars.BarStaticItem

End Class
