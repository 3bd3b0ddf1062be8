<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_arquivo_digital_alterar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_arquivo_digital_alterar))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.rcAlteraNomeArquivoDigital = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.lblGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtnomenovoarquivo = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomenovopasta = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomeatualpasta = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigopasta = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomeatualarquivo = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomenovodocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigogaveta = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomenovogaveta = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomeatualdocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigoarquivo = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigodocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtnomeatualgaveta = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtcodigoarquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtcodigogaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomeatualgaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtcodigodocumento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomeatualarquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtcodigopasta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomeatualpasta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomenovopasta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomenovoarquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomenovogaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomeatualdocumento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtnomenovodocumento = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rcAlteraNomeArquivoDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtnomenovoarquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomenovopasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomeatualpasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigopasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomeatualarquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomenovodocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigogaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomenovogaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomeatualdocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigoarquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigodocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomeatualgaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtcodigoarquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtcodigogaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomeatualgaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtcodigodocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomeatualarquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtcodigopasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomeatualpasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomenovopasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomenovoarquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomenovogaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomeatualdocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtnomenovodocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'rcAlteraNomeArquivoDigital
        '
        Me.rcAlteraNomeArquivoDigital.ExpandCollapseItem.Id = 0
        Me.rcAlteraNomeArquivoDigital.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcAlteraNomeArquivoDigital.ExpandCollapseItem, Me.lblEmpresa, Me.lblGw, Me.btnGravar, Me.btnVoltar})
        Me.rcAlteraNomeArquivoDigital.Location = New System.Drawing.Point(0, 0)
        Me.rcAlteraNomeArquivoDigital.MaxItemId = 5
        Me.rcAlteraNomeArquivoDigital.Name = "rcAlteraNomeArquivoDigital"
        Me.rcAlteraNomeArquivoDigital.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.rcAlteraNomeArquivoDigital.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcAlteraNomeArquivoDigital.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcAlteraNomeArquivoDigital.ShowToolbarCustomizeItem = False
        Me.rcAlteraNomeArquivoDigital.Size = New System.Drawing.Size(1008, 115)
        Me.rcAlteraNomeArquivoDigital.StatusBar = Me.RibbonStatusBar1
        Me.rcAlteraNomeArquivoDigital.Toolbar.ShowCustomizeItem = False
        Me.rcAlteraNomeArquivoDigital.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 1
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblGw
        '
        Me.lblGw.Caption = "Gw"
        Me.lblGw.Id = 2
        Me.lblGw.Name = "lblGw"
        Me.lblGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 3
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgGravar, Me.rpgVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpgGravar
        '
        Me.rpgGravar.AllowTextClipping = False
        Me.rpgGravar.ItemLinks.Add(Me.btnGravar)
        Me.rpgGravar.Name = "rpgGravar"
        Me.rpgGravar.ShowCaptionButton = False
        '
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblGw)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 159)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcAlteraNomeArquivoDigital
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtnomenovoarquivo)
        Me.LayoutControl1.Controls.Add(Me.txtnomenovopasta)
        Me.LayoutControl1.Controls.Add(Me.txtnomeatualpasta)
        Me.LayoutControl1.Controls.Add(Me.txtcodigopasta)
        Me.LayoutControl1.Controls.Add(Me.txtnomeatualarquivo)
        Me.LayoutControl1.Controls.Add(Me.txtnomenovodocumento)
        Me.LayoutControl1.Controls.Add(Me.txtcodigogaveta)
        Me.LayoutControl1.Controls.Add(Me.txtnomenovogaveta)
        Me.LayoutControl1.Controls.Add(Me.txtnomeatualdocumento)
        Me.LayoutControl1.Controls.Add(Me.txtcodigoarquivo)
        Me.LayoutControl1.Controls.Add(Me.txtcodigodocumento)
        Me.LayoutControl1.Controls.Add(Me.txtnomeatualgaveta)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 44)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtnomenovoarquivo
        '
        Me.txtnomenovoarquivo.EnterMoveNextControl = True
        Me.txtnomenovoarquivo.Location = New System.Drawing.Point(2, 98)
        Me.txtnomenovoarquivo.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomenovoarquivo.Name = "txtnomenovoarquivo"
        Me.txtnomenovoarquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomenovoarquivo.Properties.Appearance.Options.UseFont = True
        Me.txtnomenovoarquivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomenovoarquivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomenovoarquivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomenovoarquivo.Size = New System.Drawing.Size(248, 20)
        Me.txtnomenovoarquivo.StyleController = Me.LayoutControl1
        Me.txtnomenovoarquivo.TabIndex = 8
        '
        'txtnomenovopasta
        '
        Me.txtnomenovopasta.EnterMoveNextControl = True
        Me.txtnomenovopasta.Location = New System.Drawing.Point(506, 98)
        Me.txtnomenovopasta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomenovopasta.Name = "txtnomenovopasta"
        Me.txtnomenovopasta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomenovopasta.Properties.Appearance.Options.UseFont = True
        Me.txtnomenovopasta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomenovopasta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomenovopasta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomenovopasta.Size = New System.Drawing.Size(248, 20)
        Me.txtnomenovopasta.StyleController = Me.LayoutControl1
        Me.txtnomenovopasta.TabIndex = 10
        '
        'txtnomeatualpasta
        '
        Me.txtnomeatualpasta.EnterMoveNextControl = True
        Me.txtnomeatualpasta.Location = New System.Drawing.Point(506, 58)
        Me.txtnomeatualpasta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomeatualpasta.Name = "txtnomeatualpasta"
        Me.txtnomeatualpasta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeatualpasta.Properties.Appearance.Options.UseFont = True
        Me.txtnomeatualpasta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomeatualpasta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomeatualpasta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomeatualpasta.Size = New System.Drawing.Size(248, 20)
        Me.txtnomeatualpasta.StyleController = Me.LayoutControl1
        Me.txtnomeatualpasta.TabIndex = 6
        '
        'txtcodigopasta
        '
        Me.txtcodigopasta.EnterMoveNextControl = True
        Me.txtcodigopasta.Location = New System.Drawing.Point(506, 18)
        Me.txtcodigopasta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtcodigopasta.Name = "txtcodigopasta"
        Me.txtcodigopasta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigopasta.Properties.Appearance.Options.UseFont = True
        Me.txtcodigopasta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcodigopasta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcodigopasta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcodigopasta.Size = New System.Drawing.Size(248, 20)
        Me.txtcodigopasta.StyleController = Me.LayoutControl1
        Me.txtcodigopasta.TabIndex = 2
        '
        'txtnomeatualarquivo
        '
        Me.txtnomeatualarquivo.EnterMoveNextControl = True
        Me.txtnomeatualarquivo.Location = New System.Drawing.Point(2, 58)
        Me.txtnomeatualarquivo.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomeatualarquivo.Name = "txtnomeatualarquivo"
        Me.txtnomeatualarquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeatualarquivo.Properties.Appearance.Options.UseFont = True
        Me.txtnomeatualarquivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomeatualarquivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomeatualarquivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomeatualarquivo.Size = New System.Drawing.Size(248, 20)
        Me.txtnomeatualarquivo.StyleController = Me.LayoutControl1
        Me.txtnomeatualarquivo.TabIndex = 4
        '
        'txtnomenovodocumento
        '
        Me.txtnomenovodocumento.EnterMoveNextControl = True
        Me.txtnomenovodocumento.Location = New System.Drawing.Point(758, 98)
        Me.txtnomenovodocumento.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomenovodocumento.Name = "txtnomenovodocumento"
        Me.txtnomenovodocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomenovodocumento.Properties.Appearance.Options.UseFont = True
        Me.txtnomenovodocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomenovodocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomenovodocumento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomenovodocumento.Size = New System.Drawing.Size(248, 20)
        Me.txtnomenovodocumento.StyleController = Me.LayoutControl1
        Me.txtnomenovodocumento.TabIndex = 11
        '
        'txtcodigogaveta
        '
        Me.txtcodigogaveta.EnterMoveNextControl = True
        Me.txtcodigogaveta.Location = New System.Drawing.Point(254, 18)
        Me.txtcodigogaveta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtcodigogaveta.Name = "txtcodigogaveta"
        Me.txtcodigogaveta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigogaveta.Properties.Appearance.Options.UseFont = True
        Me.txtcodigogaveta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcodigogaveta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcodigogaveta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcodigogaveta.Size = New System.Drawing.Size(248, 20)
        Me.txtcodigogaveta.StyleController = Me.LayoutControl1
        Me.txtcodigogaveta.TabIndex = 1
        '
        'txtnomenovogaveta
        '
        Me.txtnomenovogaveta.EnterMoveNextControl = True
        Me.txtnomenovogaveta.Location = New System.Drawing.Point(254, 98)
        Me.txtnomenovogaveta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomenovogaveta.Name = "txtnomenovogaveta"
        Me.txtnomenovogaveta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomenovogaveta.Properties.Appearance.Options.UseFont = True
        Me.txtnomenovogaveta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomenovogaveta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomenovogaveta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomenovogaveta.Size = New System.Drawing.Size(248, 20)
        Me.txtnomenovogaveta.StyleController = Me.LayoutControl1
        Me.txtnomenovogaveta.TabIndex = 9
        '
        'txtnomeatualdocumento
        '
        Me.txtnomeatualdocumento.EnterMoveNextControl = True
        Me.txtnomeatualdocumento.Location = New System.Drawing.Point(758, 58)
        Me.txtnomeatualdocumento.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomeatualdocumento.Name = "txtnomeatualdocumento"
        Me.txtnomeatualdocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeatualdocumento.Properties.Appearance.Options.UseFont = True
        Me.txtnomeatualdocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomeatualdocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomeatualdocumento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomeatualdocumento.Size = New System.Drawing.Size(248, 20)
        Me.txtnomeatualdocumento.StyleController = Me.LayoutControl1
        Me.txtnomeatualdocumento.TabIndex = 7
        '
        'txtcodigoarquivo
        '
        Me.txtcodigoarquivo.EnterMoveNextControl = True
        Me.txtcodigoarquivo.Location = New System.Drawing.Point(2, 18)
        Me.txtcodigoarquivo.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtcodigoarquivo.Name = "txtcodigoarquivo"
        Me.txtcodigoarquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigoarquivo.Properties.Appearance.Options.UseFont = True
        Me.txtcodigoarquivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcodigoarquivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcodigoarquivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcodigoarquivo.Size = New System.Drawing.Size(248, 20)
        Me.txtcodigoarquivo.StyleController = Me.LayoutControl1
        Me.txtcodigoarquivo.TabIndex = 0
        '
        'txtcodigodocumento
        '
        Me.txtcodigodocumento.EnterMoveNextControl = True
        Me.txtcodigodocumento.Location = New System.Drawing.Point(758, 18)
        Me.txtcodigodocumento.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtcodigodocumento.Name = "txtcodigodocumento"
        Me.txtcodigodocumento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigodocumento.Properties.Appearance.Options.UseFont = True
        Me.txtcodigodocumento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtcodigodocumento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtcodigodocumento.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtcodigodocumento.Size = New System.Drawing.Size(248, 20)
        Me.txtcodigodocumento.StyleController = Me.LayoutControl1
        Me.txtcodigodocumento.TabIndex = 3
        '
        'txtnomeatualgaveta
        '
        Me.txtnomeatualgaveta.EnterMoveNextControl = True
        Me.txtnomeatualgaveta.Location = New System.Drawing.Point(254, 58)
        Me.txtnomeatualgaveta.MenuManager = Me.rcAlteraNomeArquivoDigital
        Me.txtnomeatualgaveta.Name = "txtnomeatualgaveta"
        Me.txtnomeatualgaveta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomeatualgaveta.Properties.Appearance.Options.UseFont = True
        Me.txtnomeatualgaveta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtnomeatualgaveta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtnomeatualgaveta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnomeatualgaveta.Size = New System.Drawing.Size(248, 20)
        Me.txtnomeatualgaveta.StyleController = Me.LayoutControl1
        Me.txtnomeatualgaveta.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtcodigoarquivo, Me.lcitxtcodigogaveta, Me.lcitxtnomeatualgaveta, Me.lcitxtcodigodocumento, Me.lcitxtnomeatualarquivo, Me.lcitxtcodigopasta, Me.lcitxtnomeatualpasta, Me.lcitxtnomenovopasta, Me.lcitxtnomenovoarquivo, Me.lcitxtnomenovogaveta, Me.lcitxtnomeatualdocumento, Me.lcitxtnomenovodocumento})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 120)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lcitxtcodigoarquivo
        '
        Me.lcitxtcodigoarquivo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtcodigoarquivo.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtcodigoarquivo.Control = Me.txtcodigoarquivo
        Me.lcitxtcodigoarquivo.CustomizationFormText = "LayoutControlItem5"
        Me.lcitxtcodigoarquivo.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtcodigoarquivo.MaxSize = New System.Drawing.Size(254, 40)
        Me.lcitxtcodigoarquivo.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigoarquivo.Name = "lcitxtcodigoarquivo"
        Me.lcitxtcodigoarquivo.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigoarquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtcodigoarquivo.Text = "Código do Arquivo"
        Me.lcitxtcodigoarquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtcodigoarquivo.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtcodigoarquivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtcodigogaveta
        '
        Me.lcitxtcodigogaveta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtcodigogaveta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtcodigogaveta.Control = Me.txtcodigogaveta
        Me.lcitxtcodigogaveta.CustomizationFormText = "LayoutControlItem8"
        Me.lcitxtcodigogaveta.Location = New System.Drawing.Point(252, 0)
        Me.lcitxtcodigogaveta.MaxSize = New System.Drawing.Size(254, 40)
        Me.lcitxtcodigogaveta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigogaveta.Name = "lcitxtcodigogaveta"
        Me.lcitxtcodigogaveta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigogaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtcodigogaveta.Text = "Código da Gaveta"
        Me.lcitxtcodigogaveta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtcodigogaveta.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtcodigogaveta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtnomeatualgaveta
        '
        Me.lcitxtnomeatualgaveta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomeatualgaveta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomeatualgaveta.Control = Me.txtnomeatualgaveta
        Me.lcitxtnomeatualgaveta.CustomizationFormText = "LayoutControlItem1"
        Me.lcitxtnomeatualgaveta.Location = New System.Drawing.Point(252, 40)
        Me.lcitxtnomeatualgaveta.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualgaveta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualgaveta.Name = "lcitxtnomeatualgaveta"
        Me.lcitxtnomeatualgaveta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualgaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomeatualgaveta.Text = "Nome Atual da Gaveta"
        Me.lcitxtnomeatualgaveta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomeatualgaveta.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtnomeatualgaveta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtcodigodocumento
        '
        Me.lcitxtcodigodocumento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtcodigodocumento.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtcodigodocumento.Control = Me.txtcodigodocumento
        Me.lcitxtcodigodocumento.CustomizationFormText = "LayoutControlItem3"
        Me.lcitxtcodigodocumento.Location = New System.Drawing.Point(756, 0)
        Me.lcitxtcodigodocumento.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigodocumento.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigodocumento.Name = "lcitxtcodigodocumento"
        Me.lcitxtcodigodocumento.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigodocumento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtcodigodocumento.Text = "Código do Documento"
        Me.lcitxtcodigodocumento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtcodigodocumento.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtcodigodocumento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtnomeatualarquivo
        '
        Me.lcitxtnomeatualarquivo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomeatualarquivo.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomeatualarquivo.Control = Me.txtnomeatualarquivo
        Me.lcitxtnomeatualarquivo.CustomizationFormText = "LayoutControlItem10"
        Me.lcitxtnomeatualarquivo.Location = New System.Drawing.Point(0, 40)
        Me.lcitxtnomeatualarquivo.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualarquivo.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualarquivo.Name = "lcitxtnomeatualarquivo"
        Me.lcitxtnomeatualarquivo.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualarquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomeatualarquivo.Text = "Nome Atual do Arquivo"
        Me.lcitxtnomeatualarquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomeatualarquivo.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtnomeatualarquivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtcodigopasta
        '
        Me.lcitxtcodigopasta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtcodigopasta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtcodigopasta.Control = Me.txtcodigopasta
        Me.lcitxtcodigopasta.CustomizationFormText = "LayoutControlItem11"
        Me.lcitxtcodigopasta.Location = New System.Drawing.Point(504, 0)
        Me.lcitxtcodigopasta.MaxSize = New System.Drawing.Size(254, 40)
        Me.lcitxtcodigopasta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigopasta.Name = "lcitxtcodigopasta"
        Me.lcitxtcodigopasta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtcodigopasta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtcodigopasta.Text = "Código da Pasta"
        Me.lcitxtcodigopasta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtcodigopasta.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtcodigopasta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtnomeatualpasta
        '
        Me.lcitxtnomeatualpasta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomeatualpasta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomeatualpasta.Control = Me.txtnomeatualpasta
        Me.lcitxtnomeatualpasta.CustomizationFormText = "LayoutControlItem12"
        Me.lcitxtnomeatualpasta.Location = New System.Drawing.Point(504, 40)
        Me.lcitxtnomeatualpasta.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualpasta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualpasta.Name = "lcitxtnomeatualpasta"
        Me.lcitxtnomeatualpasta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualpasta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomeatualpasta.Text = "Nome Atual da Pasta"
        Me.lcitxtnomeatualpasta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomeatualpasta.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtnomeatualpasta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtnomenovopasta
        '
        Me.lcitxtnomenovopasta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomenovopasta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomenovopasta.Control = Me.txtnomenovopasta
        Me.lcitxtnomenovopasta.CustomizationFormText = "LayoutControlItem13"
        Me.lcitxtnomenovopasta.Location = New System.Drawing.Point(504, 80)
        Me.lcitxtnomenovopasta.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovopasta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovopasta.Name = "lcitxtnomenovopasta"
        Me.lcitxtnomenovopasta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovopasta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomenovopasta.Text = "Nome Pasta"
        Me.lcitxtnomenovopasta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomenovopasta.TextSize = New System.Drawing.Size(150, 13)
        '
        'lcitxtnomenovoarquivo
        '
        Me.lcitxtnomenovoarquivo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomenovoarquivo.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomenovoarquivo.Control = Me.txtnomenovoarquivo
        Me.lcitxtnomenovoarquivo.CustomizationFormText = "LayoutControlItem14"
        Me.lcitxtnomenovoarquivo.Location = New System.Drawing.Point(0, 80)
        Me.lcitxtnomenovoarquivo.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovoarquivo.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovoarquivo.Name = "lcitxtnomenovoarquivo"
        Me.lcitxtnomenovoarquivo.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovoarquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomenovoarquivo.Text = "Nome Arquivo"
        Me.lcitxtnomenovoarquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomenovoarquivo.TextSize = New System.Drawing.Size(150, 13)
        '
        'lcitxtnomenovogaveta
        '
        Me.lcitxtnomenovogaveta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomenovogaveta.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomenovogaveta.Control = Me.txtnomenovogaveta
        Me.lcitxtnomenovogaveta.CustomizationFormText = "LayoutControlItem7"
        Me.lcitxtnomenovogaveta.Location = New System.Drawing.Point(252, 80)
        Me.lcitxtnomenovogaveta.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovogaveta.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovogaveta.Name = "lcitxtnomenovogaveta"
        Me.lcitxtnomenovogaveta.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovogaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomenovogaveta.Text = "Nome Gaveta"
        Me.lcitxtnomenovogaveta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomenovogaveta.TextSize = New System.Drawing.Size(150, 13)
        '
        'lcitxtnomeatualdocumento
        '
        Me.lcitxtnomeatualdocumento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomeatualdocumento.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomeatualdocumento.Control = Me.txtnomeatualdocumento
        Me.lcitxtnomeatualdocumento.CustomizationFormText = "LayoutControlItem6"
        Me.lcitxtnomeatualdocumento.Location = New System.Drawing.Point(756, 40)
        Me.lcitxtnomeatualdocumento.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualdocumento.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualdocumento.Name = "lcitxtnomeatualdocumento"
        Me.lcitxtnomeatualdocumento.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomeatualdocumento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomeatualdocumento.Text = "Nome Atual do Documento"
        Me.lcitxtnomeatualdocumento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomeatualdocumento.TextSize = New System.Drawing.Size(150, 13)
        Me.lcitxtnomeatualdocumento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtnomenovodocumento
        '
        Me.lcitxtnomenovodocumento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcitxtnomenovodocumento.AppearanceItemCaption.Options.UseFont = True
        Me.lcitxtnomenovodocumento.Control = Me.txtnomenovodocumento
        Me.lcitxtnomenovodocumento.CustomizationFormText = "LayoutControlItem9"
        Me.lcitxtnomenovodocumento.Location = New System.Drawing.Point(756, 80)
        Me.lcitxtnomenovodocumento.MaxSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovodocumento.MinSize = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovodocumento.Name = "lcitxtnomenovodocumento"
        Me.lcitxtnomenovodocumento.Size = New System.Drawing.Size(252, 40)
        Me.lcitxtnomenovodocumento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtnomenovodocumento.Text = "Nome Documento"
        Me.lcitxtnomenovodocumento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtnomenovodocumento.TextSize = New System.Drawing.Size(150, 13)
        '
        'frm_arquivo_digital_alterar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 184)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcAlteraNomeArquivoDigital)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(16, 222)
        Me.Name = "frm_arquivo_digital_alterar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar nome arquivo, gaveta, pasta ou documento  do arquivo digital"
        CType(Me.rcAlteraNomeArquivoDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtnomenovoarquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomenovopasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomeatualpasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigopasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomeatualarquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomenovodocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigogaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomenovogaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomeatualdocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigoarquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigodocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomeatualgaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtcodigoarquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtcodigogaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomeatualgaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtcodigodocumento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomeatualarquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtcodigopasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomeatualpasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomenovopasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomenovoarquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomenovogaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomeatualdocumento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtnomenovodocumento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents rcAlteraNomeArquivoDigital As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtnomenovoarquivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomenovopasta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomeatualpasta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcodigopasta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomeatualarquivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomenovodocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcodigogaveta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomenovogaveta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomeatualdocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcodigoarquivo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcodigodocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomeatualgaveta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtcodigoarquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtcodigogaveta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomeatualgaveta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtcodigodocumento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomeatualarquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtcodigopasta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomeatualpasta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomenovopasta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomenovoarquivo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomenovogaveta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomeatualdocumento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtnomenovodocumento As DevExpress.XtraLayout.LayoutControlItem
End Class
