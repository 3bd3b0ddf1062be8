Partial Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_config_dre))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblSetorSelecionado = New DevExpress.XtraBars.BarStaticItem()
        Me.btnVisualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlPlano4NaoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano4NaoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano3NaoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano3NaoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano2NaoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano2NaoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano4Vinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano4Vinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano3Vinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano3Vinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano2Vinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano2Vinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano4Cadastro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano4Cadastro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano3Cadastro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano3Cadastro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano2Cadastro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano2Cadastro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano1NaoVinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano1NaoVinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano1Vinculado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano1Vinculado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano1Cadastro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano1Cadastro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSetorDre = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetorDre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgSetorSelecionado = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciSetorSelecionado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlPlano4NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano4NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano3NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano3NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano2NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano2NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano4Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano4Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano3Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano3Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano2Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano2Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano4Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano4Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano3Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano3Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano2Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano2Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano1NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano1NaoVinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano1Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano1Vinculado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano1Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano1Cadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSetorDre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSetorDre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgSetorSelecionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorSelecionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarStaticItem2, Me.lblSetorSelecionado, Me.btnVisualizar, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Campos em Vermelho necessário informar os dados"
        Me.BarStaticItem2.Id = 2
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem2.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseBorderColor = True
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblSetorSelecionado
        '
        Me.lblSetorSelecionado.Caption = "Setor Selecionado:"
        Me.lblSetorSelecionado.Glyph = CType(resources.GetObject("lblSetorSelecionado.Glyph"), System.Drawing.Image)
        Me.lblSetorSelecionado.Id = 3
        Me.lblSetorSelecionado.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetorSelecionado.ItemAppearance.Normal.Options.UseFont = True
        Me.lblSetorSelecionado.LargeGlyph = CType(resources.GetObject("lblSetorSelecionado.LargeGlyph"), System.Drawing.Image)
        Me.lblSetorSelecionado.Name = "lblSetorSelecionado"
        Me.lblSetorSelecionado.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnVisualizar
        '
        Me.btnVisualizar.Caption = "Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dre(F5)"
        Me.btnVisualizar.Glyph = CType(resources.GetObject("btnVisualizar.Glyph"), System.Drawing.Image)
        Me.btnVisualizar.Id = 4
        Me.btnVisualizar.LargeGlyph = CType(resources.GetObject("btnVisualizar.LargeGlyph"), System.Drawing.Image)
        Me.btnVisualizar.Name = "btnVisualizar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVisualizar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblSetorSelecionado)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano4NaoVinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano3NaoVinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano2NaoVinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano4Vinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano3Vinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano2Vinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano4Cadastro)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano3Cadastro)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano2Cadastro)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano1NaoVinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano1Vinculado)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlano1Cadastro)
        Me.LayoutControl1.Controls.Add(Me.grdControlSetorDre)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlPlano4NaoVinculado
        '
        Me.grdControlPlano4NaoVinculado.Location = New System.Drawing.Point(842, 459)
        Me.grdControlPlano4NaoVinculado.MainView = Me.grdViewPlano4NaoVinculado
        Me.grdControlPlano4NaoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano4NaoVinculado.Name = "grdControlPlano4NaoVinculado"
        Me.grdControlPlano4NaoVinculado.Size = New System.Drawing.Size(161, 126)
        Me.grdControlPlano4NaoVinculado.TabIndex = 16
        Me.grdControlPlano4NaoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano4NaoVinculado})
        '
        'grdViewPlano4NaoVinculado
        '
        Me.grdViewPlano4NaoVinculado.GridControl = Me.grdControlPlano4NaoVinculado
        Me.grdViewPlano4NaoVinculado.Name = "grdViewPlano4NaoVinculado"
        '
        'grdControlPlano3NaoVinculado
        '
        Me.grdControlPlano3NaoVinculado.Location = New System.Drawing.Point(661, 459)
        Me.grdControlPlano3NaoVinculado.MainView = Me.grdViewPlano3NaoVinculado
        Me.grdControlPlano3NaoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano3NaoVinculado.Name = "grdControlPlano3NaoVinculado"
        Me.grdControlPlano3NaoVinculado.Size = New System.Drawing.Size(177, 126)
        Me.grdControlPlano3NaoVinculado.TabIndex = 15
        Me.grdControlPlano3NaoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano3NaoVinculado})
        '
        'grdViewPlano3NaoVinculado
        '
        Me.grdViewPlano3NaoVinculado.GridControl = Me.grdControlPlano3NaoVinculado
        Me.grdViewPlano3NaoVinculado.Name = "grdViewPlano3NaoVinculado"
        '
        'grdControlPlano2NaoVinculado
        '
        Me.grdControlPlano2NaoVinculado.Location = New System.Drawing.Point(473, 459)
        Me.grdControlPlano2NaoVinculado.MainView = Me.grdViewPlano2NaoVinculado
        Me.grdControlPlano2NaoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano2NaoVinculado.Name = "grdControlPlano2NaoVinculado"
        Me.grdControlPlano2NaoVinculado.Size = New System.Drawing.Size(184, 126)
        Me.grdControlPlano2NaoVinculado.TabIndex = 14
        Me.grdControlPlano2NaoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano2NaoVinculado})
        '
        'grdViewPlano2NaoVinculado
        '
        Me.grdViewPlano2NaoVinculado.GridControl = Me.grdControlPlano2NaoVinculado
        Me.grdViewPlano2NaoVinculado.Name = "grdViewPlano2NaoVinculado"
        '
        'grdControlPlano4Vinculado
        '
        Me.grdControlPlano4Vinculado.Location = New System.Drawing.Point(840, 238)
        Me.grdControlPlano4Vinculado.MainView = Me.grdViewPlano4Vinculado
        Me.grdControlPlano4Vinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano4Vinculado.Name = "grdControlPlano4Vinculado"
        Me.grdControlPlano4Vinculado.Size = New System.Drawing.Size(163, 170)
        Me.grdControlPlano4Vinculado.TabIndex = 13
        Me.grdControlPlano4Vinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano4Vinculado})
        '
        'grdViewPlano4Vinculado
        '
        Me.grdViewPlano4Vinculado.GridControl = Me.grdControlPlano4Vinculado
        Me.grdViewPlano4Vinculado.Name = "grdViewPlano4Vinculado"
        '
        'grdControlPlano3Vinculado
        '
        Me.grdControlPlano3Vinculado.Location = New System.Drawing.Point(661, 238)
        Me.grdControlPlano3Vinculado.MainView = Me.grdViewPlano3Vinculado
        Me.grdControlPlano3Vinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano3Vinculado.Name = "grdControlPlano3Vinculado"
        Me.grdControlPlano3Vinculado.Size = New System.Drawing.Size(175, 170)
        Me.grdControlPlano3Vinculado.TabIndex = 12
        Me.grdControlPlano3Vinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano3Vinculado})
        '
        'grdViewPlano3Vinculado
        '
        Me.grdViewPlano3Vinculado.GridControl = Me.grdControlPlano3Vinculado
        Me.grdViewPlano3Vinculado.Name = "grdViewPlano3Vinculado"
        '
        'grdControlPlano2Vinculado
        '
        Me.grdControlPlano2Vinculado.Location = New System.Drawing.Point(473, 238)
        Me.grdControlPlano2Vinculado.MainView = Me.grdViewPlano2Vinculado
        Me.grdControlPlano2Vinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano2Vinculado.Name = "grdControlPlano2Vinculado"
        Me.grdControlPlano2Vinculado.Size = New System.Drawing.Size(184, 170)
        Me.grdControlPlano2Vinculado.TabIndex = 11
        Me.grdControlPlano2Vinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano2Vinculado})
        '
        'grdViewPlano2Vinculado
        '
        Me.grdViewPlano2Vinculado.GridControl = Me.grdControlPlano2Vinculado
        Me.grdViewPlano2Vinculado.Name = "grdViewPlano2Vinculado"
        '
        'grdControlPlano4Cadastro
        '
        Me.grdControlPlano4Cadastro.Location = New System.Drawing.Point(842, 40)
        Me.grdControlPlano4Cadastro.MainView = Me.grdViewPlano4Cadastro
        Me.grdControlPlano4Cadastro.MenuManager = Me.RibbonControl1
        Me.grdControlPlano4Cadastro.Name = "grdControlPlano4Cadastro"
        Me.grdControlPlano4Cadastro.Size = New System.Drawing.Size(161, 147)
        Me.grdControlPlano4Cadastro.TabIndex = 10
        Me.grdControlPlano4Cadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano4Cadastro})
        '
        'grdViewPlano4Cadastro
        '
        Me.grdViewPlano4Cadastro.GridControl = Me.grdControlPlano4Cadastro
        Me.grdViewPlano4Cadastro.Name = "grdViewPlano4Cadastro"
        '
        'grdControlPlano3Cadastro
        '
        Me.grdControlPlano3Cadastro.Location = New System.Drawing.Point(661, 40)
        Me.grdControlPlano3Cadastro.MainView = Me.grdViewPlano3Cadastro
        Me.grdControlPlano3Cadastro.MenuManager = Me.RibbonControl1
        Me.grdControlPlano3Cadastro.Name = "grdControlPlano3Cadastro"
        Me.grdControlPlano3Cadastro.Size = New System.Drawing.Size(177, 147)
        Me.grdControlPlano3Cadastro.TabIndex = 9
        Me.grdControlPlano3Cadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano3Cadastro})
        '
        'grdViewPlano3Cadastro
        '
        Me.grdViewPlano3Cadastro.GridControl = Me.grdControlPlano3Cadastro
        Me.grdViewPlano3Cadastro.Name = "grdViewPlano3Cadastro"
        '
        'grdControlPlano2Cadastro
        '
        Me.grdControlPlano2Cadastro.Location = New System.Drawing.Point(473, 40)
        Me.grdControlPlano2Cadastro.MainView = Me.grdViewPlano2Cadastro
        Me.grdControlPlano2Cadastro.MenuManager = Me.RibbonControl1
        Me.grdControlPlano2Cadastro.Name = "grdControlPlano2Cadastro"
        Me.grdControlPlano2Cadastro.Size = New System.Drawing.Size(184, 147)
        Me.grdControlPlano2Cadastro.TabIndex = 8
        Me.grdControlPlano2Cadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano2Cadastro})
        '
        'grdViewPlano2Cadastro
        '
        Me.grdViewPlano2Cadastro.GridControl = Me.grdControlPlano2Cadastro
        Me.grdViewPlano2Cadastro.Name = "grdViewPlano2Cadastro"
        '
        'grdControlPlano1NaoVinculado
        '
        Me.grdControlPlano1NaoVinculado.Location = New System.Drawing.Point(284, 459)
        Me.grdControlPlano1NaoVinculado.MainView = Me.grdViewPlano1NaoVinculado
        Me.grdControlPlano1NaoVinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano1NaoVinculado.Name = "grdControlPlano1NaoVinculado"
        Me.grdControlPlano1NaoVinculado.Size = New System.Drawing.Size(185, 126)
        Me.grdControlPlano1NaoVinculado.TabIndex = 7
        Me.grdControlPlano1NaoVinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano1NaoVinculado})
        '
        'grdViewPlano1NaoVinculado
        '
        Me.grdViewPlano1NaoVinculado.GridControl = Me.grdControlPlano1NaoVinculado
        Me.grdViewPlano1NaoVinculado.Name = "grdViewPlano1NaoVinculado"
        '
        'grdControlPlano1Vinculado
        '
        Me.grdControlPlano1Vinculado.Location = New System.Drawing.Point(284, 238)
        Me.grdControlPlano1Vinculado.MainView = Me.grdViewPlano1Vinculado
        Me.grdControlPlano1Vinculado.MenuManager = Me.RibbonControl1
        Me.grdControlPlano1Vinculado.Name = "grdControlPlano1Vinculado"
        Me.grdControlPlano1Vinculado.Size = New System.Drawing.Size(185, 170)
        Me.grdControlPlano1Vinculado.TabIndex = 6
        Me.grdControlPlano1Vinculado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano1Vinculado})
        '
        'grdViewPlano1Vinculado
        '
        Me.grdViewPlano1Vinculado.GridControl = Me.grdControlPlano1Vinculado
        Me.grdViewPlano1Vinculado.Name = "grdViewPlano1Vinculado"
        '
        'grdControlPlano1Cadastro
        '
        Me.grdControlPlano1Cadastro.Location = New System.Drawing.Point(284, 40)
        Me.grdControlPlano1Cadastro.MainView = Me.grdViewPlano1Cadastro
        Me.grdControlPlano1Cadastro.MenuManager = Me.RibbonControl1
        Me.grdControlPlano1Cadastro.Name = "grdControlPlano1Cadastro"
        Me.grdControlPlano1Cadastro.Size = New System.Drawing.Size(185, 147)
        Me.grdControlPlano1Cadastro.TabIndex = 5
        Me.grdControlPlano1Cadastro.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano1Cadastro})
        '
        'grdViewPlano1Cadastro
        '
        Me.grdViewPlano1Cadastro.GridControl = Me.grdControlPlano1Cadastro
        Me.grdViewPlano1Cadastro.Name = "grdViewPlano1Cadastro"
        '
        'grdControlSetorDre
        '
        Me.grdControlSetorDre.Location = New System.Drawing.Point(2, 18)
        Me.grdControlSetorDre.MainView = Me.grdViewSetorDre
        Me.grdControlSetorDre.MenuManager = Me.RibbonControl1
        Me.grdControlSetorDre.Name = "grdControlSetorDre"
        Me.grdControlSetorDre.Size = New System.Drawing.Size(275, 570)
        Me.grdControlSetorDre.TabIndex = 4
        Me.grdControlSetorDre.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetorDre})
        '
        'grdViewSetorDre
        '
        Me.grdViewSetorDre.GridControl = Me.grdControlSetorDre
        Me.grdViewSetorDre.Name = "grdViewSetorDre"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlGroup2, Me.lcgSetorSelecionado, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.grdControlSetorDre
        Me.LayoutControlItem1.CustomizationFormText = "Setor Dre"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(354, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(279, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(279, 590)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Setor Dre"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Plano de Conta Cadastrados"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(279, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(729, 192)
        Me.LayoutControlGroup2.Text = "Plano de Conta Cadastrados"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.grdControlPlano1Cadastro
        Me.LayoutControlItem2.CustomizationFormText = "Plano de Conta Cadastrados"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(189, 167)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Plano de Conta 1"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.grdControlPlano2Cadastro
        Me.LayoutControlItem5.CustomizationFormText = "Plano de Conta 2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(188, 167)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Plano de Conta 2"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.grdControlPlano3Cadastro
        Me.LayoutControlItem6.CustomizationFormText = "Plano de Conta 3"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(181, 167)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Plano de Conta 3"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.grdControlPlano4Cadastro
        Me.LayoutControlItem7.CustomizationFormText = "Plano de Conta 4"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(558, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(165, 167)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Plano de Conta 4"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(94, 13)
        '
        'lcgSetorSelecionado
        '
        Me.lcgSetorSelecionado.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgSetorSelecionado.AppearanceGroup.Image = CType(resources.GetObject("lcgSetorSelecionado.AppearanceGroup.Image"), System.Drawing.Image)
        Me.lcgSetorSelecionado.AppearanceGroup.Options.UseFont = True
        Me.lcgSetorSelecionado.AppearanceGroup.Options.UseImage = True
        Me.lcgSetorSelecionado.CaptionImage = CType(resources.GetObject("lcgSetorSelecionado.CaptionImage"), System.Drawing.Image)
        Me.lcgSetorSelecionado.CustomizationFormText = "Plano de Contas Vinculados ao Setor Selecionado"
        Me.lcgSetorSelecionado.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciSetorSelecionado, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.lcgSetorSelecionado.Location = New System.Drawing.Point(279, 192)
        Me.lcgSetorSelecionado.Name = "lcgSetorSelecionado"
        Me.lcgSetorSelecionado.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgSetorSelecionado.Size = New System.Drawing.Size(729, 221)
        Me.lcgSetorSelecionado.Text = "Plano de Contas Vinculados ao Setor Selecionado"
        '
        'lciSetorSelecionado
        '
        Me.lciSetorSelecionado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSetorSelecionado.AppearanceItemCaption.Options.UseFont = True
        Me.lciSetorSelecionado.Control = Me.grdControlPlano1Vinculado
        Me.lciSetorSelecionado.CustomizationFormText = "Plano de Contas Vinculados ao Setor Selecionado"
        Me.lciSetorSelecionado.Location = New System.Drawing.Point(0, 0)
        Me.lciSetorSelecionado.MinSize = New System.Drawing.Size(1, 40)
        Me.lciSetorSelecionado.Name = "lciSetorSelecionado"
        Me.lciSetorSelecionado.Size = New System.Drawing.Size(189, 190)
        Me.lciSetorSelecionado.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetorSelecionado.Text = "Plano1"
        Me.lciSetorSelecionado.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorSelecionado.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.grdControlPlano2Vinculado
        Me.LayoutControlItem3.CustomizationFormText = "Plano2"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(188, 190)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Plano2"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.grdControlPlano3Vinculado
        Me.LayoutControlItem8.CustomizationFormText = "Plano3"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(179, 190)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Plano3"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.grdControlPlano4Vinculado
        Me.LayoutControlItem9.CustomizationFormText = "Plano4"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(556, 0)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(167, 190)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Plano4"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Plano de Conta não Vinculados"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(279, 413)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(729, 177)
        Me.LayoutControlGroup3.Text = "Plano de Conta não Vinculados"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.grdControlPlano1NaoVinculado
        Me.LayoutControlItem4.CustomizationFormText = "Plano de Contas não Vinculados"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(189, 146)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Plano1"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.grdControlPlano2NaoVinculado
        Me.LayoutControlItem10.CustomizationFormText = "Plano2"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(189, 0)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(188, 146)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Plano2"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.grdControlPlano3NaoVinculado
        Me.LayoutControlItem11.CustomizationFormText = "Plano3"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(181, 146)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Plano3"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(94, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.grdControlPlano4NaoVinculado
        Me.LayoutControlItem12.CustomizationFormText = "Plano4"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(558, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(165, 146)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Plano4"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(94, 13)
        '
        'frm_financeiro_config_dre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_config_dre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuração Dre"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlPlano4NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano4NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano3NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano3NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano2NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano2NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano4Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano4Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano3Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano3Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano2Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano2Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano4Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano4Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano3Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano3Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano2Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano2Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano1NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano1NaoVinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano1Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano1Vinculado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano1Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano1Cadastro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSetorDre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSetorDre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgSetorSelecionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorSelecionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
