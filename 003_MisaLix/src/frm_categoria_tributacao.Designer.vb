Partial Class frm_categoria_tributacao
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_categoria_tributacao))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSalvar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.cmbCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.cliCmbCategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbOrigem = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbDestino = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtbControle = New DevExpress.XtraTab.XtraTabControl()
        Me.xtbIcms = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlICMS = New DevExpress.XtraEditors.PanelControl()
        Me.cmbIcms = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtbIpi = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlIPI = New DevExpress.XtraEditors.PanelControl()
        Me.cmbIPI = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtbPis = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.pnlPis = New DevExpress.XtraEditors.PanelControl()
        Me.cmbPis = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtbCofins = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbCofins = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlCofins = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xtbIss = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlImposto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewImposto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.optNFe = New System.Windows.Forms.RadioButton()
        Me.optNFCeSat = New System.Windows.Forms.RadioButton()
        Me.lcCategoriaTributacao = New DevExpress.XtraLayout.LayoutControl()
        Me.lcgCategoriaTributacao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciModeloEmissor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoCategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOrigemDestino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrupos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListaImpostos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaIcmsInterestadual = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.chkInterEstadual = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtInterEstadualAliquotaPobreza = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtInterEstadualAliquotaInterna = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboInterEstadualAliquotaEnvolvida = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cboInterEstadualAliquotaProvisoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cliCmbCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.cmbOrigem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDestino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtbControle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbControle.SuspendLayout()
        Me.xtbIcms.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.pnlICMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIcms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbIpi.SuspendLayout()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl6.SuspendLayout()
        CType(Me.pnlIPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbPis.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.pnlPis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtbCofins.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.cmbCofins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlCofins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewImposto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.lcCategoriaTributacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcCategoriaTributacao.SuspendLayout()
        CType(Me.lcgCategoriaTributacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciModeloEmissor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOrigemDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaImpostos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaIcmsInterestadual.SuspendLayout()
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl7.SuspendLayout()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInterEstadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterEstadualAliquotaPobreza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterEstadualAliquotaInterna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInterEstadualAliquotaEnvolvida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInterEstadualAliquotaProvisoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnSalvar, Me.btnExcluir, Me.btnVoltar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnSalvar
        '
        Me.btnSalvar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnSalvar.Glyph = CType(resources.GetObject("btnSalvar.Glyph"), System.Drawing.Image)
        Me.btnSalvar.Id = 3
        Me.btnSalvar.LargeGlyph = CType(resources.GetObject("btnSalvar.LargeGlyph"), System.Drawing.Image)
        Me.btnSalvar.Name = "btnSalvar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnSalvar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'cmbCategoria
        '
        Me.cmbCategoria.Location = New System.Drawing.Point(2, 18)
        Me.cmbCategoria.MenuManager = Me.RibbonControl1
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCategoria.Properties.Appearance.Options.UseFont = True
        Me.cmbCategoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCategoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCategoria.Size = New System.Drawing.Size(451, 30)
        Me.cmbCategoria.StyleController = Me.LayoutControl1
        Me.cmbCategoria.TabIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.cmbCategoria)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(455, 52)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.cliCmbCategoria})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(455, 52)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'cliCmbCategoria
        '
        Me.cliCmbCategoria.Control = Me.cmbCategoria
        Me.cliCmbCategoria.CustomizationFormText = " "
        Me.cliCmbCategoria.Location = New System.Drawing.Point(0, 0)
        Me.cliCmbCategoria.Name = "cliCmbCategoria"
        Me.cliCmbCategoria.Size = New System.Drawing.Size(455, 52)
        Me.cliCmbCategoria.Text = " "
        Me.cliCmbCategoria.TextLocation = DevExpress.Utils.Locations.Right
        Me.cliCmbCategoria.TextSize = New System.Drawing.Size(3, 13)
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.LayoutControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(122, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(459, 75)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Descrição da Categoria"
        '
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.LayoutControl2)
        Me.GroupControl2.Location = New System.Drawing.Point(585, 2)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(421, 75)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Origem e Destino"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.cmbOrigem)
        Me.LayoutControl2.Controls.Add(Me.cmbDestino)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(2, 21)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(417, 52)
        Me.LayoutControl2.TabIndex = 6
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'cmbOrigem
        '
        Me.cmbOrigem.Location = New System.Drawing.Point(2, 18)
        Me.cmbOrigem.MenuManager = Me.RibbonControl1
        Me.cmbOrigem.Name = "cmbOrigem"
        Me.cmbOrigem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOrigem.Properties.Appearance.Options.UseFont = True
        Me.cmbOrigem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOrigem.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOrigem.Size = New System.Drawing.Size(202, 22)
        Me.cmbOrigem.StyleController = Me.LayoutControl2
        Me.cmbOrigem.TabIndex = 3
        '
        'cmbDestino
        '
        Me.cmbDestino.Location = New System.Drawing.Point(208, 18)
        Me.cmbDestino.MenuManager = Me.RibbonControl1
        Me.cmbDestino.Name = "cmbDestino"
        Me.cmbDestino.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDestino.Properties.Appearance.Options.UseFont = True
        Me.cmbDestino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDestino.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDestino.Size = New System.Drawing.Size(207, 22)
        Me.cmbDestino.StyleController = Me.LayoutControl2
        Me.cmbDestino.TabIndex = 5
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(417, 52)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.cmbDestino
        Me.LayoutControlItem1.CustomizationFormText = "Destino"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(211, 52)
        Me.LayoutControlItem1.Text = "Destino"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(43, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.cmbOrigem
        Me.LayoutControlItem2.CustomizationFormText = "Origem"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(206, 52)
        Me.LayoutControlItem2.Text = "Origem"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(43, 13)
        '
        'xtbControle
        '
        Me.xtbControle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbControle.Appearance.Options.UseFont = True
        Me.xtbControle.Location = New System.Drawing.Point(2, 81)
        Me.xtbControle.Name = "xtbControle"
        Me.xtbControle.SelectedTabPage = Me.xtbIcms
        Me.xtbControle.Size = New System.Drawing.Size(1004, 249)
        Me.xtbControle.TabIndex = 5
        Me.xtbControle.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtbIcms, Me.xtbIpi, Me.xtbPis, Me.xtbCofins, Me.xtbIss, Me.abaIcmsInterestadual})
        '
        'xtbIcms
        '
        Me.xtbIcms.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbIcms.Appearance.Header.Options.UseFont = True
        Me.xtbIcms.Appearance.PageClient.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbIcms.Appearance.PageClient.Options.UseFont = True
        Me.xtbIcms.Controls.Add(Me.LayoutControl3)
        Me.xtbIcms.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbIcms.Name = "xtbIcms"
        Me.xtbIcms.Size = New System.Drawing.Size(998, 221)
        Me.xtbIcms.Text = "ICMS"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.pnlICMS)
        Me.LayoutControl3.Controls.Add(Me.cmbIcms)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControl3.TabIndex = 7
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'pnlICMS
        '
        Me.pnlICMS.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlICMS.Location = New System.Drawing.Point(2, 44)
        Me.pnlICMS.Name = "pnlICMS"
        Me.pnlICMS.Size = New System.Drawing.Size(994, 175)
        Me.pnlICMS.TabIndex = 6
        '
        'cmbIcms
        '
        Me.cmbIcms.Location = New System.Drawing.Point(2, 18)
        Me.cmbIcms.MenuManager = Me.RibbonControl1
        Me.cmbIcms.Name = "cmbIcms"
        Me.cmbIcms.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIcms.Properties.Appearance.Options.UseFont = True
        Me.cmbIcms.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbIcms.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbIcms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIcms.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIcms.Size = New System.Drawing.Size(994, 22)
        Me.cmbIcms.StyleController = Me.LayoutControl3
        Me.cmbIcms.TabIndex = 4
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.pnlICMS
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(998, 179)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.cmbIcms
        Me.LayoutControlItem4.CustomizationFormText = "Grupo Icms"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(998, 42)
        Me.LayoutControlItem4.Text = "Grupo Icms"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(65, 13)
        '
        'xtbIpi
        '
        Me.xtbIpi.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbIpi.Appearance.Header.Options.UseFont = True
        Me.xtbIpi.Controls.Add(Me.LayoutControl6)
        Me.xtbIpi.Name = "xtbIpi"
        Me.xtbIpi.Size = New System.Drawing.Size(998, 221)
        Me.xtbIpi.Text = "IPI"
        '
        'LayoutControl6
        '
        Me.LayoutControl6.AllowCustomizationMenu = False
        Me.LayoutControl6.Controls.Add(Me.pnlIPI)
        Me.LayoutControl6.Controls.Add(Me.cmbIPI)
        Me.LayoutControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl6.Name = "LayoutControl6"
        Me.LayoutControl6.Root = Me.LayoutControlGroup6
        Me.LayoutControl6.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControl6.TabIndex = 0
        Me.LayoutControl6.Text = "LayoutControl6"
        '
        'pnlIPI
        '
        Me.pnlIPI.Location = New System.Drawing.Point(2, 44)
        Me.pnlIPI.Name = "pnlIPI"
        Me.pnlIPI.Size = New System.Drawing.Size(994, 175)
        Me.pnlIPI.TabIndex = 5
        '
        'cmbIPI
        '
        Me.cmbIPI.Location = New System.Drawing.Point(2, 18)
        Me.cmbIPI.MenuManager = Me.RibbonControl1
        Me.cmbIPI.Name = "cmbIPI"
        Me.cmbIPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIPI.Properties.Appearance.Options.UseFont = True
        Me.cmbIPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbIPI.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbIPI.Size = New System.Drawing.Size(994, 22)
        Me.cmbIPI.StyleController = Me.LayoutControl6
        Me.cmbIPI.TabIndex = 4
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbIPI
        Me.LayoutControlItem9.CustomizationFormText = "Grupo IPI"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(998, 42)
        Me.LayoutControlItem9.Text = "Grupo IPI"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.pnlIPI
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(998, 179)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'xtbPis
        '
        Me.xtbPis.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbPis.Appearance.Header.Options.UseFont = True
        Me.xtbPis.Controls.Add(Me.LayoutControl4)
        Me.xtbPis.Name = "xtbPis"
        Me.xtbPis.Size = New System.Drawing.Size(998, 221)
        Me.xtbPis.Text = "PIS"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.pnlPis)
        Me.LayoutControl4.Controls.Add(Me.cmbPis)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup4
        Me.LayoutControl4.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControl4.TabIndex = 10
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'pnlPis
        '
        Me.pnlPis.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPis.Location = New System.Drawing.Point(2, 44)
        Me.pnlPis.Name = "pnlPis"
        Me.pnlPis.Size = New System.Drawing.Size(994, 175)
        Me.pnlPis.TabIndex = 9
        '
        'cmbPis
        '
        Me.cmbPis.Location = New System.Drawing.Point(2, 18)
        Me.cmbPis.MenuManager = Me.RibbonControl1
        Me.cmbPis.Name = "cmbPis"
        Me.cmbPis.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPis.Properties.Appearance.Options.UseFont = True
        Me.cmbPis.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPis.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPis.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPis.Size = New System.Drawing.Size(994, 22)
        Me.cmbPis.StyleController = Me.LayoutControl4
        Me.cmbPis.TabIndex = 7
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.pnlPis
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(998, 179)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.cmbPis
        Me.LayoutControlItem6.CustomizationFormText = "Grupo Pis"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(998, 42)
        Me.LayoutControlItem6.Text = "Grupo Pis"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(53, 13)
        '
        'xtbCofins
        '
        Me.xtbCofins.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbCofins.Appearance.Header.Options.UseFont = True
        Me.xtbCofins.Controls.Add(Me.LayoutControl5)
        Me.xtbCofins.Name = "xtbCofins"
        Me.xtbCofins.Size = New System.Drawing.Size(998, 221)
        Me.xtbCofins.Text = "COFINS"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.cmbCofins)
        Me.LayoutControl5.Controls.Add(Me.pnlCofins)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1278, 119, 250, 350)
        Me.LayoutControl5.Root = Me.LayoutControlGroup5
        Me.LayoutControl5.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControl5.TabIndex = 13
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'cmbCofins
        '
        Me.cmbCofins.Location = New System.Drawing.Point(2, 18)
        Me.cmbCofins.MenuManager = Me.RibbonControl1
        Me.cmbCofins.Name = "cmbCofins"
        Me.cmbCofins.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCofins.Properties.Appearance.Options.UseFont = True
        Me.cmbCofins.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbCofins.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCofins.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCofins.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCofins.Size = New System.Drawing.Size(994, 22)
        Me.cmbCofins.StyleController = Me.LayoutControl5
        Me.cmbCofins.TabIndex = 10
        '
        'pnlCofins
        '
        Me.pnlCofins.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCofins.Location = New System.Drawing.Point(2, 44)
        Me.pnlCofins.Name = "pnlCofins"
        Me.pnlCofins.Size = New System.Drawing.Size(994, 175)
        Me.pnlCofins.TabIndex = 12
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.cmbCofins
        Me.LayoutControlItem7.CustomizationFormText = "Grupo Cofins"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(998, 42)
        Me.LayoutControlItem7.Text = "Grupo Cofins"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.pnlCofins
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(998, 179)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'xtbIss
        '
        Me.xtbIss.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xtbIss.Appearance.Header.Options.UseFont = True
        Me.xtbIss.Name = "xtbIss"
        Me.xtbIss.Size = New System.Drawing.Size(998, 221)
        Me.xtbIss.Text = "ISS"
        '
        'grdControlImposto
        '
        Me.grdControlImposto.Location = New System.Drawing.Point(2, 334)
        Me.grdControlImposto.MainView = Me.grdViewImposto
        Me.grdControlImposto.MenuManager = Me.RibbonControl1
        Me.grdControlImposto.Name = "grdControlImposto"
        Me.grdControlImposto.Size = New System.Drawing.Size(1004, 186)
        Me.grdControlImposto.TabIndex = 2
        Me.grdControlImposto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewImposto})
        '
        'grdViewImposto
        '
        Me.grdViewImposto.GridControl = Me.grdControlImposto
        Me.grdViewImposto.Name = "grdViewImposto"
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.optNFe)
        Me.GroupControl3.Controls.Add(Me.optNFCeSat)
        Me.GroupControl3.Location = New System.Drawing.Point(2, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(116, 75)
        Me.GroupControl3.TabIndex = 8
        Me.GroupControl3.Text = "Modelo Emissor"
        '
        'optNFe
        '
        Me.optNFe.AutoSize = True
        Me.optNFe.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNFe.Location = New System.Drawing.Point(5, 49)
        Me.optNFe.Name = "optNFe"
        Me.optNFe.Size = New System.Drawing.Size(45, 17)
        Me.optNFe.TabIndex = 1
        Me.optNFe.Text = "NFe"
        Me.optNFe.UseVisualStyleBackColor = True
        '
        'optNFCeSat
        '
        Me.optNFCeSat.AutoSize = True
        Me.optNFCeSat.Checked = True
        Me.optNFCeSat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNFCeSat.Location = New System.Drawing.Point(4, 27)
        Me.optNFCeSat.Name = "optNFCeSat"
        Me.optNFCeSat.Size = New System.Drawing.Size(83, 17)
        Me.optNFCeSat.TabIndex = 0
        Me.optNFCeSat.TabStop = True
        Me.optNFCeSat.Text = "NFCe / Sat"
        Me.optNFCeSat.UseVisualStyleBackColor = True
        '
        'lcCategoriaTributacao
        '
        Me.lcCategoriaTributacao.AllowCustomizationMenu = False
        Me.lcCategoriaTributacao.Controls.Add(Me.GroupControl2)
        Me.lcCategoriaTributacao.Controls.Add(Me.grdControlImposto)
        Me.lcCategoriaTributacao.Controls.Add(Me.GroupControl3)
        Me.lcCategoriaTributacao.Controls.Add(Me.GroupControl1)
        Me.lcCategoriaTributacao.Controls.Add(Me.xtbControle)
        Me.lcCategoriaTributacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcCategoriaTributacao.Location = New System.Drawing.Point(0, 115)
        Me.lcCategoriaTributacao.Name = "lcCategoriaTributacao"
        Me.lcCategoriaTributacao.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(276, 393, 250, 350)
        Me.lcCategoriaTributacao.OptionsFocus.EnableAutoTabOrder = False
        Me.lcCategoriaTributacao.Root = Me.lcgCategoriaTributacao
        Me.lcCategoriaTributacao.Size = New System.Drawing.Size(1008, 522)
        Me.lcCategoriaTributacao.TabIndex = 11
        Me.lcCategoriaTributacao.Text = "LayoutControl1"
        '
        'lcgCategoriaTributacao
        '
        Me.lcgCategoriaTributacao.CustomizationFormText = "lcgCategoriaTributacao"
        Me.lcgCategoriaTributacao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgCategoriaTributacao.GroupBordersVisible = False
        Me.lcgCategoriaTributacao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciModeloEmissor, Me.lciDescricaoCategoria, Me.lciOrigemDestino, Me.lciGrupos, Me.lciListaImpostos})
        Me.lcgCategoriaTributacao.Location = New System.Drawing.Point(0, 0)
        Me.lcgCategoriaTributacao.Name = "lcgCategoriaTributacao"
        Me.lcgCategoriaTributacao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCategoriaTributacao.Size = New System.Drawing.Size(1008, 522)
        Me.lcgCategoriaTributacao.Text = "lcgCategoriaTributacao"
        Me.lcgCategoriaTributacao.TextVisible = False
        '
        'lciModeloEmissor
        '
        Me.lciModeloEmissor.Control = Me.GroupControl3
        Me.lciModeloEmissor.CustomizationFormText = "lciModeloEmissor"
        Me.lciModeloEmissor.Location = New System.Drawing.Point(0, 0)
        Me.lciModeloEmissor.MaxSize = New System.Drawing.Size(120, 79)
        Me.lciModeloEmissor.MinSize = New System.Drawing.Size(120, 79)
        Me.lciModeloEmissor.Name = "lciModeloEmissor"
        Me.lciModeloEmissor.Size = New System.Drawing.Size(120, 79)
        Me.lciModeloEmissor.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciModeloEmissor.Text = "lciModeloEmissor"
        Me.lciModeloEmissor.TextSize = New System.Drawing.Size(0, 0)
        Me.lciModeloEmissor.TextToControlDistance = 0
        Me.lciModeloEmissor.TextVisible = False
        '
        'lciDescricaoCategoria
        '
        Me.lciDescricaoCategoria.Control = Me.GroupControl1
        Me.lciDescricaoCategoria.CustomizationFormText = "lciDescricaoCategoria"
        Me.lciDescricaoCategoria.Location = New System.Drawing.Point(120, 0)
        Me.lciDescricaoCategoria.MaxSize = New System.Drawing.Size(0, 79)
        Me.lciDescricaoCategoria.MinSize = New System.Drawing.Size(104, 79)
        Me.lciDescricaoCategoria.Name = "lciDescricaoCategoria"
        Me.lciDescricaoCategoria.Size = New System.Drawing.Size(463, 79)
        Me.lciDescricaoCategoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoCategoria.Text = "lciDescricaoCategoria"
        Me.lciDescricaoCategoria.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricaoCategoria.TextToControlDistance = 0
        Me.lciDescricaoCategoria.TextVisible = False
        '
        'lciOrigemDestino
        '
        Me.lciOrigemDestino.Control = Me.GroupControl2
        Me.lciOrigemDestino.CustomizationFormText = "lciOrigemDestino"
        Me.lciOrigemDestino.Location = New System.Drawing.Point(583, 0)
        Me.lciOrigemDestino.MaxSize = New System.Drawing.Size(0, 79)
        Me.lciOrigemDestino.MinSize = New System.Drawing.Size(104, 79)
        Me.lciOrigemDestino.Name = "lciOrigemDestino"
        Me.lciOrigemDestino.Size = New System.Drawing.Size(425, 79)
        Me.lciOrigemDestino.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOrigemDestino.Text = "lciOrigemDestino"
        Me.lciOrigemDestino.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOrigemDestino.TextToControlDistance = 0
        Me.lciOrigemDestino.TextVisible = False
        '
        'lciGrupos
        '
        Me.lciGrupos.Control = Me.xtbControle
        Me.lciGrupos.CustomizationFormText = "lciGrupos"
        Me.lciGrupos.Location = New System.Drawing.Point(0, 79)
        Me.lciGrupos.Name = "lciGrupos"
        Me.lciGrupos.Size = New System.Drawing.Size(1008, 253)
        Me.lciGrupos.Text = "lciGrupos"
        Me.lciGrupos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciGrupos.TextToControlDistance = 0
        Me.lciGrupos.TextVisible = False
        '
        'lciListaImpostos
        '
        Me.lciListaImpostos.Control = Me.grdControlImposto
        Me.lciListaImpostos.CustomizationFormText = "lciListaImpostos"
        Me.lciListaImpostos.Location = New System.Drawing.Point(0, 332)
        Me.lciListaImpostos.Name = "lciListaImpostos"
        Me.lciListaImpostos.Size = New System.Drawing.Size(1008, 190)
        Me.lciListaImpostos.Text = "lciListaImpostos"
        Me.lciListaImpostos.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaImpostos.TextToControlDistance = 0
        Me.lciListaImpostos.TextVisible = False
        '
        'abaIcmsInterestadual
        '
        Me.abaIcmsInterestadual.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaIcmsInterestadual.Appearance.Header.Options.UseFont = True
        Me.abaIcmsInterestadual.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaIcmsInterestadual.Appearance.HeaderActive.Options.UseFont = True
        Me.abaIcmsInterestadual.Controls.Add(Me.LayoutControl7)
        Me.abaIcmsInterestadual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaIcmsInterestadual.Name = "abaIcmsInterestadual"
        Me.abaIcmsInterestadual.Size = New System.Drawing.Size(998, 221)
        Me.abaIcmsInterestadual.Text = "Icms em Operações Interestadual"
        '
        'LayoutControl7
        '
        Me.LayoutControl7.AllowCustomizationMenu = False
        Me.LayoutControl7.Controls.Add(Me.cboInterEstadualAliquotaProvisoria)
        Me.LayoutControl7.Controls.Add(Me.cboInterEstadualAliquotaEnvolvida)
        Me.LayoutControl7.Controls.Add(Me.txtInterEstadualAliquotaInterna)
        Me.LayoutControl7.Controls.Add(Me.txtInterEstadualAliquotaPobreza)
        Me.LayoutControl7.Controls.Add(Me.chkInterEstadual)
        Me.LayoutControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl7.Name = "LayoutControl7"
        Me.LayoutControl7.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl7.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl7.Root = Me.LayoutControlGroup7
        Me.LayoutControl7.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControl7.TabIndex = 0
        Me.LayoutControl7.Text = "LayoutControl7"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(998, 221)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'chkInterEstadual
        '
        Me.chkInterEstadual.Location = New System.Drawing.Point(2, 2)
        Me.chkInterEstadual.MenuManager = Me.RibbonControl1
        Me.chkInterEstadual.Name = "chkInterEstadual"
        Me.chkInterEstadual.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInterEstadual.Properties.Appearance.Options.UseFont = True
        Me.chkInterEstadual.Properties.Caption = "Icms em Operações Interestadual"
        Me.chkInterEstadual.Size = New System.Drawing.Size(994, 19)
        Me.chkInterEstadual.TabIndex = 4
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkInterEstadual
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(474, 1)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(998, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'txtInterEstadualAliquotaPobreza
        '
        Me.txtInterEstadualAliquotaPobreza.EnterMoveNextControl = True
        Me.txtInterEstadualAliquotaPobreza.Location = New System.Drawing.Point(476, 26)
        Me.txtInterEstadualAliquotaPobreza.MenuManager = Me.RibbonControl1
        Me.txtInterEstadualAliquotaPobreza.Name = "txtInterEstadualAliquotaPobreza"
        Me.txtInterEstadualAliquotaPobreza.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterEstadualAliquotaPobreza.Properties.Appearance.Options.UseFont = True
        Me.txtInterEstadualAliquotaPobreza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtInterEstadualAliquotaPobreza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtInterEstadualAliquotaPobreza.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInterEstadualAliquotaPobreza.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInterEstadualAliquotaPobreza.Size = New System.Drawing.Size(520, 20)
        Me.txtInterEstadualAliquotaPobreza.TabIndex = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtInterEstadualAliquotaPobreza
        Me.LayoutControlItem12.CustomizationFormText = "Percentual do ICMS relativo ao Fundo de Combate à Pobreza (FCP) na UF de destino"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(998, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Percentual do ICMS relativo ao Fundo de Combate à Pobreza (FCP) na UF de destino"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(470, 13)
        '
        'txtInterEstadualAliquotaInterna
        '
        Me.txtInterEstadualAliquotaInterna.EnterMoveNextControl = True
        Me.txtInterEstadualAliquotaInterna.Location = New System.Drawing.Point(476, 50)
        Me.txtInterEstadualAliquotaInterna.MenuManager = Me.RibbonControl1
        Me.txtInterEstadualAliquotaInterna.Name = "txtInterEstadualAliquotaInterna"
        Me.txtInterEstadualAliquotaInterna.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterEstadualAliquotaInterna.Properties.Appearance.Options.UseFont = True
        Me.txtInterEstadualAliquotaInterna.Properties.Appearance.Options.UseTextOptions = True
        Me.txtInterEstadualAliquotaInterna.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtInterEstadualAliquotaInterna.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInterEstadualAliquotaInterna.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInterEstadualAliquotaInterna.Size = New System.Drawing.Size(520, 20)
        Me.txtInterEstadualAliquotaInterna.TabIndex = 6
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtInterEstadualAliquotaInterna
        Me.LayoutControlItem13.CustomizationFormText = "Alíquota interna da UF de destino"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(998, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Alíquota interna da UF de destino"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(470, 13)
        '
        'cboInterEstadualAliquotaEnvolvida
        '
        Me.cboInterEstadualAliquotaEnvolvida.EnterMoveNextControl = True
        Me.cboInterEstadualAliquotaEnvolvida.Location = New System.Drawing.Point(476, 74)
        Me.cboInterEstadualAliquotaEnvolvida.MenuManager = Me.RibbonControl1
        Me.cboInterEstadualAliquotaEnvolvida.Name = "cboInterEstadualAliquotaEnvolvida"
        Me.cboInterEstadualAliquotaEnvolvida.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInterEstadualAliquotaEnvolvida.Properties.Appearance.Options.UseFont = True
        Me.cboInterEstadualAliquotaEnvolvida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInterEstadualAliquotaEnvolvida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInterEstadualAliquotaEnvolvida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInterEstadualAliquotaEnvolvida.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInterEstadualAliquotaEnvolvida.Size = New System.Drawing.Size(520, 20)
        Me.cboInterEstadualAliquotaEnvolvida.TabIndex = 7
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.cboInterEstadualAliquotaEnvolvida
        Me.LayoutControlItem14.CustomizationFormText = "Alíquota interestadual das UF envolvidas"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(998, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Alíquota interestadual das UF envolvidas"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(470, 13)
        '
        'cboInterEstadualAliquotaProvisoria
        '
        Me.cboInterEstadualAliquotaProvisoria.EnterMoveNextControl = True
        Me.cboInterEstadualAliquotaProvisoria.Location = New System.Drawing.Point(476, 98)
        Me.cboInterEstadualAliquotaProvisoria.MenuManager = Me.RibbonControl1
        Me.cboInterEstadualAliquotaProvisoria.Name = "cboInterEstadualAliquotaProvisoria"
        Me.cboInterEstadualAliquotaProvisoria.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInterEstadualAliquotaProvisoria.Properties.Appearance.Options.UseFont = True
        Me.cboInterEstadualAliquotaProvisoria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboInterEstadualAliquotaProvisoria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboInterEstadualAliquotaProvisoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboInterEstadualAliquotaProvisoria.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboInterEstadualAliquotaProvisoria.Size = New System.Drawing.Size(520, 20)
        Me.cboInterEstadualAliquotaProvisoria.TabIndex = 8
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.cboInterEstadualAliquotaProvisoria
        Me.LayoutControlItem15.CustomizationFormText = "Percentual provisório de partilha do ICMS Interestadual"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(528, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(998, 125)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Percentual provisório de partilha do ICMS Interestadual"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(470, 13)
        '
        'frm_categoria_tributacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.lcCategoriaTributacao)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_categoria_tributacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupo de Tributação"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cliCmbCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.cmbOrigem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDestino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtbControle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbControle.ResumeLayout(False)
        Me.xtbIcms.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.pnlICMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIcms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbIpi.ResumeLayout(False)
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl6.ResumeLayout(False)
        CType(Me.pnlIPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbPis.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.pnlPis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtbCofins.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.cmbCofins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlCofins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewImposto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.lcCategoriaTributacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcCategoriaTributacao.ResumeLayout(False)
        CType(Me.lcgCategoriaTributacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciModeloEmissor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoCategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOrigemDestino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaImpostos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaIcmsInterestadual.ResumeLayout(False)
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl7.ResumeLayout(False)
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInterEstadual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterEstadualAliquotaPobreza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInterEstadualAliquotaInterna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInterEstadualAliquotaEnvolvida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInterEstadualAliquotaProvisoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
