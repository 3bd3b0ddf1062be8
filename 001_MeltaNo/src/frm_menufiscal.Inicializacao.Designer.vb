Partial Class frm_menufiscal
    Inherits DevExpress.XtraEditors.XtraForm
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_menufiscal))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.optcoo = New System.Windows.Forms.RadioButton()
        Me.optreducao = New System.Windows.Forms.RadioButton()
        Me.optdata = New System.Windows.Forms.RadioButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpfinal = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpinicio = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtfinal = New DevExpress.XtraEditors.TextEdit()
        Me.txtinicio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.optarquivo = New System.Windows.Forms.RadioButton()
        Me.optimpressora = New System.Windows.Forms.RadioButton()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.prgbarra = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.pnteclado = New DevExpress.XtraEditors.PanelControl()
        Me.fbd1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtlocal = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabEcf = New DevExpress.XtraTab.XtraTabPage()
        Me.tabSat = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.prgbarraSat = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdControlLog = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabNfce = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.xtpSugestao = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlSugestao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSugestao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.xtpHistorico = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.txtNfceSerie = New System.Windows.Forms.TextBox()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNfceFinal = New System.Windows.Forms.TextBox()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNfceInicio = New System.Windows.Forms.TextBox()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grdControlNFCe = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNFCe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtfinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtinicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.pnteclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl6.SuspendLayout()
        CType(Me.txtlocal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabEcf.SuspendLayout()
        Me.tabSat.SuspendLayout()
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.grdControlLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNfce.SuspendLayout()
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.xtpSugestao.SuspendLayout()
        CType(Me.grdControlSugestao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSugestao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpHistorico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl9.SuspendLayout()
        CType(Me.grdControlNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNFCe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(986, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Voltar(Esc)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 629)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(986, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.optcoo)
        Me.GroupControl1.Controls.Add(Me.optreducao)
        Me.GroupControl1.Controls.Add(Me.optdata)
        Me.GroupControl1.Location = New System.Drawing.Point(4, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(170, 101)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Tipo de Intervalo"
        '
        'optcoo
        '
        Me.optcoo.AutoSize = True
        Me.optcoo.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optcoo.Location = New System.Drawing.Point(12, 105)
        Me.optcoo.Name = "optcoo"
        Me.optcoo.Size = New System.Drawing.Size(76, 29)
        Me.optcoo.TabIndex = 2
        Me.optcoo.Text = "COO"
        Me.optcoo.UseVisualStyleBackColor = True
        Me.optcoo.Visible = False
        '
        'optreducao
        '
        Me.optreducao.AutoSize = True
        Me.optreducao.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optreducao.Location = New System.Drawing.Point(12, 70)
        Me.optreducao.Name = "optreducao"
        Me.optreducao.Size = New System.Drawing.Size(134, 29)
        Me.optreducao.TabIndex = 1
        Me.optreducao.Text = "REDUÇÃO"
        Me.optreducao.UseVisualStyleBackColor = True
        '
        'optdata
        '
        Me.optdata.AutoSize = True
        Me.optdata.Checked = True
        Me.optdata.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdata.Location = New System.Drawing.Point(12, 35)
        Me.optdata.Name = "optdata"
        Me.optdata.Size = New System.Drawing.Size(81, 29)
        Me.optdata.TabIndex = 0
        Me.optdata.TabStop = True
        Me.optdata.Text = "Data"
        Me.optdata.UseVisualStyleBackColor = True
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.dtpfinal)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.dtpinicio)
        Me.GroupControl2.Location = New System.Drawing.Point(4, 120)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(170, 163)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Período"
        '
        'dtpfinal
        '
        Me.dtpfinal.EditValue = Nothing
        Me.dtpfinal.Location = New System.Drawing.Point(5, 124)
        Me.dtpfinal.MenuManager = Me.RibbonControl1
        Me.dtpfinal.Name = "dtpfinal"
        Me.dtpfinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfinal.Properties.Appearance.Options.UseFont = True
        Me.dtpfinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpfinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpfinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Size = New System.Drawing.Size(160, 32)
        Me.dtpfinal.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(12, 93)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(107, 25)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Data Final"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(122, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Data Inicial"
        '
        'dtpinicio
        '
        Me.dtpinicio.EditValue = Nothing
        Me.dtpinicio.Location = New System.Drawing.Point(5, 55)
        Me.dtpinicio.MenuManager = Me.RibbonControl1
        Me.dtpinicio.Name = "dtpinicio"
        Me.dtpinicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpinicio.Properties.Appearance.Options.UseFont = True
        Me.dtpinicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpinicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpinicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicio.Size = New System.Drawing.Size(160, 32)
        Me.dtpinicio.TabIndex = 3
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.txtfinal)
        Me.GroupControl3.Controls.Add(Me.txtinicio)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Location = New System.Drawing.Point(180, 13)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(170, 163)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Intervalo"
        '
        'txtfinal
        '
        Me.txtfinal.Location = New System.Drawing.Point(12, 124)
        Me.txtfinal.MenuManager = Me.RibbonControl1
        Me.txtfinal.Name = "txtfinal"
        Me.txtfinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfinal.Properties.Appearance.Options.UseFont = True
        Me.txtfinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtfinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtfinal.Size = New System.Drawing.Size(153, 32)
        Me.txtfinal.TabIndex = 6
        '
        'txtinicio
        '
        Me.txtinicio.Location = New System.Drawing.Point(12, 55)
        Me.txtinicio.MenuManager = Me.RibbonControl1
        Me.txtinicio.Name = "txtinicio"
        Me.txtinicio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtinicio.Properties.Appearance.Options.UseFont = True
        Me.txtinicio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtinicio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtinicio.Size = New System.Drawing.Size(153, 32)
        Me.txtinicio.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(12, 93)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(13, 25)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "à"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(28, 25)
        Me.LabelControl4.TabIndex = 1
        Me.LabelControl4.Text = "De"
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.Controls.Add(Me.optarquivo)
        Me.GroupControl4.Controls.Add(Me.optimpressora)
        Me.GroupControl4.Location = New System.Drawing.Point(180, 182)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(170, 101)
        Me.GroupControl4.TabIndex = 5
        Me.GroupControl4.Text = "Destino"
        '
        'optarquivo
        '
        Me.optarquivo.AutoSize = True
        Me.optarquivo.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optarquivo.Location = New System.Drawing.Point(12, 70)
        Me.optarquivo.Name = "optarquivo"
        Me.optarquivo.Size = New System.Drawing.Size(110, 29)
        Me.optarquivo.TabIndex = 8
        Me.optarquivo.Text = "Arquivo"
        Me.optarquivo.UseVisualStyleBackColor = True
        '
        'optimpressora
        '
        Me.optimpressora.AutoSize = True
        Me.optimpressora.Checked = True
        Me.optimpressora.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optimpressora.Location = New System.Drawing.Point(12, 35)
        Me.optimpressora.Name = "optimpressora"
        Me.optimpressora.Size = New System.Drawing.Size(151, 29)
        Me.optimpressora.TabIndex = 7
        Me.optimpressora.TabStop = True
        Me.optimpressora.Text = "Impressora"
        Me.optimpressora.UseVisualStyleBackColor = True
        '
        'GroupControl5
        '
        Me.GroupControl5.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.AppearanceCaption.Options.UseFont = True
        Me.GroupControl5.Controls.Add(Me.prgbarra)
        Me.GroupControl5.Controls.Add(Me.SimpleButton6)
        Me.GroupControl5.Controls.Add(Me.SimpleButton4)
        Me.GroupControl5.Controls.Add(Me.SimpleButton3)
        Me.GroupControl5.Controls.Add(Me.SimpleButton5)
        Me.GroupControl5.Controls.Add(Me.SimpleButton2)
        Me.GroupControl5.Controls.Add(Me.SimpleButton1)
        Me.GroupControl5.Location = New System.Drawing.Point(356, 13)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(617, 183)
        Me.GroupControl5.TabIndex = 6
        Me.GroupControl5.Text = "Opção"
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
        Me.prgbarra.Description = "Aguarde..."
        Me.prgbarra.Location = New System.Drawing.Point(0, 117)
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Size = New System.Drawing.Size(246, 66)
        Me.prgbarra.TabIndex = 7
        Me.prgbarra.Text = "ProgressPanel1"
        Me.prgbarra.Visible = False
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Location = New System.Drawing.Point(409, 70)
        Me.SimpleButton6.LookAndFeel.SkinName = "High Contrast"
        Me.SimpleButton6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton6.TabIndex = 14
        Me.SimpleButton6.Text = "REDUÇÃO Z"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Location = New System.Drawing.Point(209, 70)
        Me.SimpleButton4.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton4.TabIndex = 12
        Me.SimpleButton4.Text = "ESPELHO MFD"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(209, 24)
        Me.SimpleButton3.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton3.TabIndex = 11
        Me.SimpleButton3.Text = "LMFS"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Location = New System.Drawing.Point(409, 24)
        Me.SimpleButton5.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton5.TabIndex = 13
        Me.SimpleButton5.Text = "ARQUIVO MFD"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Location = New System.Drawing.Point(5, 70)
        Me.SimpleButton2.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton2.TabIndex = 10
        Me.SimpleButton2.Text = "LMFC"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(5, 24)
        Me.SimpleButton1.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "LEITURA X"
        '
        'pnteclado
        '
        Me.pnteclado.Location = New System.Drawing.Point(4, 289)
        Me.pnteclado.Name = "pnteclado"
        Me.pnteclado.Size = New System.Drawing.Size(969, 189)
        Me.pnteclado.TabIndex = 7
        '
        'GroupControl6
        '
        Me.GroupControl6.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl6.AppearanceCaption.Options.UseFont = True
        Me.GroupControl6.Controls.Add(Me.SimpleButton7)
        Me.GroupControl6.Controls.Add(Me.txtlocal)
        Me.GroupControl6.Location = New System.Drawing.Point(356, 202)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(617, 79)
        Me.GroupControl6.TabIndex = 10
        Me.GroupControl6.Text = "Destino Arquivo"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Image = CType(resources.GetObject("SimpleButton7.Image"), System.Drawing.Image)
        Me.SimpleButton7.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton7.Location = New System.Drawing.Point(518, 32)
        Me.SimpleButton7.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton7.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(89, 40)
        Me.SimpleButton7.TabIndex = 15
        '
        'txtlocal
        '
        Me.txtlocal.Enabled = False
        Me.txtlocal.Location = New System.Drawing.Point(5, 34)
        Me.txtlocal.MenuManager = Me.RibbonControl1
        Me.txtlocal.Name = "txtlocal"
        Me.txtlocal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlocal.Properties.Appearance.Options.UseFont = True
        Me.txtlocal.Size = New System.Drawing.Size(507, 32)
        Me.txtlocal.TabIndex = 7
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabEcf
        Me.XtraTabControl1.Size = New System.Drawing.Size(986, 514)
        Me.XtraTabControl1.TabIndex = 13
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabEcf, Me.tabSat, Me.tabNfce})
        '
        'tabEcf
        '
        Me.tabEcf.Controls.Add(Me.GroupControl1)
        Me.tabEcf.Controls.Add(Me.GroupControl6)
        Me.tabEcf.Controls.Add(Me.GroupControl2)
        Me.tabEcf.Controls.Add(Me.GroupControl5)
        Me.tabEcf.Controls.Add(Me.pnteclado)
        Me.tabEcf.Controls.Add(Me.GroupControl4)
        Me.tabEcf.Controls.Add(Me.GroupControl3)
        Me.tabEcf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEcf.Image = CType(resources.GetObject("tabEcf.Image"), System.Drawing.Image)
        Me.tabEcf.Name = "tabEcf"
        Me.tabEcf.Size = New System.Drawing.Size(980, 483)
        Me.tabEcf.Text = "ECF"
        '
        'tabSat
        '
        Me.tabSat.Controls.Add(Me.GroupControl7)
        Me.tabSat.Name = "tabSat"
        Me.tabSat.PageEnabled = False
        Me.tabSat.Size = New System.Drawing.Size(980, 483)
        Me.tabSat.Text = "SAT"
        '
        'GroupControl7
        '
        Me.GroupControl7.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl7.AppearanceCaption.Options.UseFont = True
        Me.GroupControl7.Controls.Add(Me.SimpleButton12)
        Me.GroupControl7.Controls.Add(Me.prgbarraSat)
        Me.GroupControl7.Controls.Add(Me.grdControlLog)
        Me.GroupControl7.Controls.Add(Me.SimpleButton11)
        Me.GroupControl7.Controls.Add(Me.SimpleButton10)
        Me.GroupControl7.Controls.Add(Me.SimpleButton9)
        Me.GroupControl7.Controls.Add(Me.SimpleButton8)
        Me.GroupControl7.Location = New System.Drawing.Point(3, 13)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(970, 467)
        Me.GroupControl7.TabIndex = 3
        Me.GroupControl7.Text = "Operações"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Location = New System.Drawing.Point(8, 79)
        Me.SimpleButton12.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton12.TabIndex = 19
        Me.SimpleButton12.Text = "Atualizar Sat"
        '
        'prgbarraSat
        '
        Me.prgbarraSat.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgbarraSat.Appearance.Options.UseBackColor = True
        Me.prgbarraSat.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgbarraSat.AppearanceCaption.Options.UseFont = True
        Me.prgbarraSat.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgbarraSat.AppearanceDescription.Options.UseFont = True
        Me.prgbarraSat.Caption = "Processando"
        Me.prgbarraSat.Description = "Aguarde..."
        Me.prgbarraSat.Location = New System.Drawing.Point(382, 97)
        Me.prgbarraSat.Name = "prgbarraSat"
        Me.prgbarraSat.Size = New System.Drawing.Size(246, 66)
        Me.prgbarraSat.TabIndex = 17
        Me.prgbarraSat.Text = "ProgressPanel1"
        Me.prgbarraSat.Visible = False
        '
        'grdControlLog
        '
        Me.grdControlLog.Location = New System.Drawing.Point(8, 169)
        Me.grdControlLog.MainView = Me.grdViewLog
        Me.grdControlLog.MenuManager = Me.RibbonControl1
        Me.grdControlLog.Name = "grdControlLog"
        Me.grdControlLog.Size = New System.Drawing.Size(957, 293)
        Me.grdControlLog.TabIndex = 18
        Me.grdControlLog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLog})
        '
        'grdViewLog
        '
        Me.grdViewLog.GridControl = Me.grdControlLog
        Me.grdViewLog.Name = "grdViewLog"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.Location = New System.Drawing.Point(733, 33)
        Me.SimpleButton11.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton11.TabIndex = 13
        Me.SimpleButton11.Text = "Extrair Logs"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Location = New System.Drawing.Point(408, 33)
        Me.SimpleButton10.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton10.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(319, 40)
        Me.SimpleButton10.TabIndex = 12
        Me.SimpleButton10.Text = "Consultar Status Operacional"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Location = New System.Drawing.Point(208, 33)
        Me.SimpleButton9.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton9.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton9.TabIndex = 11
        Me.SimpleButton9.Text = "Teste Fim a Fim"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Location = New System.Drawing.Point(8, 33)
        Me.SimpleButton8.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton8.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(194, 40)
        Me.SimpleButton8.TabIndex = 10
        Me.SimpleButton8.Text = "Consultar Sat"
        '
        'tabNfce
        '
        Me.tabNfce.Controls.Add(Me.GroupControl8)
        Me.tabNfce.Name = "tabNfce"
        Me.tabNfce.PageEnabled = False
        Me.tabNfce.Size = New System.Drawing.Size(980, 483)
        Me.tabNfce.Text = "NFC-e"
        '
        'GroupControl8
        '
        Me.GroupControl8.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl8.AppearanceCaption.Options.UseFont = True
        Me.GroupControl8.Controls.Add(Me.XtraTabControl2)
        Me.GroupControl8.Controls.Add(Me.GroupControl9)
        Me.GroupControl8.Controls.Add(Me.SimpleButton13)
        Me.GroupControl8.Controls.Add(Me.ProgressPanel1)
        Me.GroupControl8.Controls.Add(Me.grdControlNFCe)
        Me.GroupControl8.Controls.Add(Me.SimpleButton15)
        Me.GroupControl8.Controls.Add(Me.SimpleButton17)
        Me.GroupControl8.Location = New System.Drawing.Point(3, 13)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(970, 467)
        Me.GroupControl8.TabIndex = 4
        Me.GroupControl8.Text = "Operações"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(577, 120)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.xtpSugestao
        Me.XtraTabControl2.Size = New System.Drawing.Size(388, 342)
        Me.XtraTabControl2.TabIndex = 22
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpSugestao, Me.xtpHistorico})
        '
        'xtpSugestao
        '
        Me.xtpSugestao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtpSugestao.Appearance.Header.Options.UseFont = True
        Me.xtpSugestao.Controls.Add(Me.grdControlSugestao)
        Me.xtpSugestao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtpSugestao.Name = "xtpSugestao"
        Me.xtpSugestao.Size = New System.Drawing.Size(382, 314)
        Me.xtpSugestao.Text = "Sugestão"
        '
        'grdControlSugestao
        '
        Me.grdControlSugestao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSugestao.Location = New System.Drawing.Point(0, 0)
        Me.grdControlSugestao.MainView = Me.grdViewSugestao
        Me.grdControlSugestao.MenuManager = Me.RibbonControl1
        Me.grdControlSugestao.Name = "grdControlSugestao"
        Me.grdControlSugestao.Size = New System.Drawing.Size(382, 314)
        Me.grdControlSugestao.TabIndex = 23
        Me.grdControlSugestao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSugestao})
        '
        'grdViewSugestao
        '
        Me.grdViewSugestao.GridControl = Me.grdControlSugestao
        Me.grdViewSugestao.Name = "grdViewSugestao"
        '
        'xtpHistorico
        '
        Me.xtpHistorico.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtpHistorico.Appearance.Header.Options.UseFont = True
        Me.xtpHistorico.Controls.Add(Me.SimpleButton14)
        Me.xtpHistorico.Controls.Add(Me.grdControlHistorico)
        Me.xtpHistorico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtpHistorico.Name = "xtpHistorico"
        Me.xtpHistorico.Size = New System.Drawing.Size(382, 314)
        Me.xtpHistorico.Text = "Histórico"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 34)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(382, 280)
        Me.grdControlHistorico.TabIndex = 24
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'GroupControl9
        '
        Me.GroupControl9.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl9.AppearanceCaption.Options.UseFont = True
        Me.GroupControl9.CaptionImage = CType(resources.GetObject("GroupControl9.CaptionImage"), System.Drawing.Image)
        Me.GroupControl9.Controls.Add(Me.txtNfceSerie)
        Me.GroupControl9.Controls.Add(Me.LabelControl7)
        Me.GroupControl9.Controls.Add(Me.SimpleButton16)
        Me.GroupControl9.Controls.Add(Me.txtNfceFinal)
        Me.GroupControl9.Controls.Add(Me.LabelControl6)
        Me.GroupControl9.Controls.Add(Me.LabelControl5)
        Me.GroupControl9.Controls.Add(Me.txtNfceInicio)
        Me.GroupControl9.Location = New System.Drawing.Point(577, 33)
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Size = New System.Drawing.Size(388, 81)
        Me.GroupControl9.TabIndex = 21
        Me.GroupControl9.Text = "Informe a Faixa de Inutilização"
        '
        'txtNfceSerie
        '
        Me.txtNfceSerie.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNfceSerie.Location = New System.Drawing.Point(5, 46)
        Me.txtNfceSerie.MaxLength = 3
        Me.txtNfceSerie.Name = "txtNfceSerie"
        Me.txtNfceSerie.Size = New System.Drawing.Size(87, 23)
        Me.txtNfceSerie.TabIndex = 23
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(5, 29)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl7.TabIndex = 22
        Me.LabelControl7.Text = "Série NFCe"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.Image = CType(resources.GetObject("SimpleButton16.Image"), System.Drawing.Image)
        Me.SimpleButton16.Location = New System.Drawing.Point(285, 29)
        Me.SimpleButton16.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(98, 40)
        Me.SimpleButton16.TabIndex = 26
        Me.SimpleButton16.Text = "OK"
        '
        'txtNfceFinal
        '
        Me.txtNfceFinal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNfceFinal.Location = New System.Drawing.Point(192, 46)
        Me.txtNfceFinal.MaxLength = 9
        Me.txtNfceFinal.Name = "txtNfceFinal"
        Me.txtNfceFinal.Size = New System.Drawing.Size(87, 23)
        Me.txtNfceFinal.TabIndex = 25
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Location = New System.Drawing.Point(192, 29)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Faixa Final"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(99, 27)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Faixa Inicial"
        '
        'txtNfceInicio
        '
        Me.txtNfceInicio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNfceInicio.Location = New System.Drawing.Point(99, 46)
        Me.txtNfceInicio.MaxLength = 9
        Me.txtNfceInicio.Name = "txtNfceInicio"
        Me.txtNfceInicio.Size = New System.Drawing.Size(87, 23)
        Me.txtNfceInicio.TabIndex = 24
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Location = New System.Drawing.Point(383, 33)
        Me.SimpleButton13.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton13.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(188, 40)
        Me.SimpleButton13.TabIndex = 19
        Me.SimpleButton13.Text = "Extrato NFCe"
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = "Processando"
        Me.ProgressPanel1.Description = "Aguarde..."
        Me.ProgressPanel1.Location = New System.Drawing.Point(150, 239)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(246, 66)
        Me.ProgressPanel1.TabIndex = 17
        Me.ProgressPanel1.Text = "ProgressPanel1"
        Me.ProgressPanel1.Visible = False
        '
        'grdControlNFCe
        '
        Me.grdControlNFCe.Location = New System.Drawing.Point(8, 89)
        Me.grdControlNFCe.MainView = Me.grdViewNFCe
        Me.grdControlNFCe.MenuManager = Me.RibbonControl1
        Me.grdControlNFCe.Name = "grdControlNFCe"
        Me.grdControlNFCe.Size = New System.Drawing.Size(563, 373)
        Me.grdControlNFCe.TabIndex = 18
        Me.grdControlNFCe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNFCe})
        '
        'grdViewNFCe
        '
        Me.grdViewNFCe.GridControl = Me.grdControlNFCe
        Me.grdViewNFCe.Name = "grdViewNFCe"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Location = New System.Drawing.Point(150, 33)
        Me.SimpleButton15.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton15.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(227, 40)
        Me.SimpleButton15.TabIndex = 12
        Me.SimpleButton15.Text = "Status Operacional"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.Location = New System.Drawing.Point(8, 33)
        Me.SimpleButton17.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(136, 40)
        Me.SimpleButton17.TabIndex = 10
        Me.SimpleButton17.Text = "Certificado"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Image = CType(resources.GetObject("SimpleButton14.Image"), System.Drawing.Image)
        Me.SimpleButton14.Location = New System.Drawing.Point(281, 4)
        Me.SimpleButton14.LookAndFeel.SkinName = "McSkin"
        Me.SimpleButton14.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(98, 24)
        Me.SimpleButton14.TabIndex = 27
        Me.SimpleButton14.Text = "Imprimir"
        '
        'frm_menufiscal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 654)
        Me.ControlBox = False
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_menufiscal"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu Fiscal"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtfinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtinicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.pnteclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl6.ResumeLayout(False)
        CType(Me.txtlocal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabEcf.ResumeLayout(False)
        Me.tabSat.ResumeLayout(False)
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.grdControlLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNfce.ResumeLayout(False)
        CType(Me.GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.xtpSugestao.ResumeLayout(False)
        CType(Me.grdControlSugestao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSugestao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpHistorico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl9.ResumeLayout(False)
        Me.GroupControl9.PerformLayout()
        CType(Me.grdControlNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNFCe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
