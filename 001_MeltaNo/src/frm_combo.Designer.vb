Partial Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_combo))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtqtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblsubgrupo = New DevExpress.XtraEditors.LabelControl()
        Me.lblpendente = New DevExpress.XtraEditors.LabelControl()
        Me.lbldescricao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.panteclado = New DevExpress.XtraEditors.PanelControl()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.lytViewSubGrupo = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.SubGrupo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Opcional = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.lytViewProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.Descrição = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Código = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdControlLancado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLancado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnacimacategoria = New DevExpress.XtraEditors.CheckButton()
        Me.btnacimaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btnabaixocategoria = New DevExpress.XtraEditors.CheckButton()
        Me.btnbaixaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.grdControlResumo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResumo = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panteclado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLancado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.BarStaticItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gravar(F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Cydarel"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Procurar(F9)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Observação(*)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Voltar(Esc)"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 5
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.txtcodigo)
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.txtqtd)
        Me.GroupControl1.Controls.Add(Me.lblsubgrupo)
        Me.GroupControl1.Controls.Add(Me.lblpendente)
        Me.GroupControl1.Controls.Add(Me.lbldescricao)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 121)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1002, 83)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Dados do Produto"
        '
        'txtcodigo
        '
        Me.txtcodigo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(12, 46)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 27)
        Me.txtcodigo.TabIndex = 10
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(945, 36)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(51, 36)
        Me.SimpleButton1.TabIndex = 2
        '
        'txtqtd
        '
        Me.txtqtd.EditValue = ""
        Me.txtqtd.Location = New System.Drawing.Point(855, 46)
        Me.txtqtd.MenuManager = Me.RibbonControl1
        Me.txtqtd.Name = "txtqtd"
        Me.txtqtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtd.Properties.Appearance.Options.UseFont = True
        Me.txtqtd.Properties.Appearance.Options.UseTextOptions = True
        Me.txtqtd.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtqtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtqtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtqtd.Properties.MaxLength = 4
        Me.txtqtd.Size = New System.Drawing.Size(84, 26)
        Me.txtqtd.TabIndex = 1
        '
        'lblsubgrupo
        '
        Me.lblsubgrupo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsubgrupo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblsubgrupo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblsubgrupo.Location = New System.Drawing.Point(685, 46)
        Me.lblsubgrupo.Name = "lblsubgrupo"
        Me.lblsubgrupo.Size = New System.Drawing.Size(164, 26)
        Me.lblsubgrupo.TabIndex = 8
        '
        'lblpendente
        '
        Me.lblpendente.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpendente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblpendente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblpendente.Location = New System.Drawing.Point(584, 46)
        Me.lblpendente.Name = "lblpendente"
        Me.lblpendente.Size = New System.Drawing.Size(95, 26)
        Me.lblpendente.TabIndex = 7
        '
        'lbldescricao
        '
        Me.lbldescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbldescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbldescricao.Location = New System.Drawing.Point(118, 46)
        Me.lbldescricao.Name = "lbldescricao"
        Me.lbldescricao.Size = New System.Drawing.Size(460, 26)
        Me.lbldescricao.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(855, 24)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "Qtd"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(685, 24)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "SubGrupo"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(584, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Pendente"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(118, 24)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(139, 16)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Descrição do Produto"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(12, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Código"
        '
        'panteclado
        '
        Me.panteclado.Location = New System.Drawing.Point(764, 438)
        Me.panteclado.Name = "panteclado"
        Me.panteclado.Size = New System.Drawing.Size(238, 191)
        Me.panteclado.TabIndex = 3
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(0, 210)
        Me.grdControlSubGrupo.MainView = Me.lytViewSubGrupo
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(421, 222)
        Me.grdControlSubGrupo.TabIndex = 11
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewSubGrupo})
        '
        'lytViewSubGrupo
        '
        Me.lytViewSubGrupo.CardHorzInterval = 0
        Me.lytViewSubGrupo.CardMinSize = New System.Drawing.Size(220, 145)
        Me.lytViewSubGrupo.CardVertInterval = 0
        Me.lytViewSubGrupo.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.SubGrupo, Me.Opcional})
        Me.lytViewSubGrupo.GridControl = Me.grdControlSubGrupo
        Me.lytViewSubGrupo.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_3})
        Me.lytViewSubGrupo.Name = "lytViewSubGrupo"
        Me.lytViewSubGrupo.OptionsItemText.TextToControlDistance = 0
        Me.lytViewSubGrupo.OptionsView.ShowCardCaption = False
        Me.lytViewSubGrupo.OptionsView.ShowCardExpandButton = False
        Me.lytViewSubGrupo.TemplateCard = Me.LayoutViewCard1
        '
        'SubGrupo
        '
        Me.SubGrupo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubGrupo.AppearanceCell.Options.UseFont = True
        Me.SubGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.SubGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SubGrupo.Caption = "SubGrupo"
        Me.SubGrupo.FieldName = "SubGrupo"
        Me.SubGrupo.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.SubGrupo.Name = "SubGrupo"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 218
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(218, 40)
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1.TextVisible = False
        '
        'Opcional
        '
        Me.Opcional.Caption = "Opcional"
        Me.Opcional.FieldName = "Opcional"
        Me.Opcional.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_3
        Me.Opcional.Name = "Opcional"
        '
        'layoutViewField_LayoutViewColumn1_3
        '
        Me.layoutViewField_LayoutViewColumn1_3.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_3.Location = New System.Drawing.Point(0, 20)
        Me.layoutViewField_LayoutViewColumn1_3.Name = "layoutViewField_LayoutViewColumn1_3"
        Me.layoutViewField_LayoutViewColumn1_3.Size = New System.Drawing.Size(218, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextSize = New System.Drawing.Size(51, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextToControlDistance = 0
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(470, 210)
        Me.grdControlProdutos.MainView = Me.lytViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(489, 222)
        Me.grdControlProdutos.TabIndex = 12
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewProdutos})
        '
        'lytViewProdutos
        '
        Me.lytViewProdutos.CardHorzInterval = 0
        Me.lytViewProdutos.CardMinSize = New System.Drawing.Size(244, 149)
        Me.lytViewProdutos.CardVertInterval = 0
        Me.lytViewProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.Descrição, Me.Código})
        Me.lytViewProdutos.GridControl = Me.grdControlProdutos
        Me.lytViewProdutos.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_2})
        Me.lytViewProdutos.Name = "lytViewProdutos"
        Me.lytViewProdutos.OptionsItemText.TextToControlDistance = 0
        Me.lytViewProdutos.OptionsView.ShowCardCaption = False
        Me.lytViewProdutos.OptionsView.ShowCardExpandButton = False
        Me.lytViewProdutos.TemplateCard = Me.LayoutViewCard2
        '
        'Descrição
        '
        Me.Descrição.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Descrição.AppearanceCell.Options.UseFont = True
        Me.Descrição.AppearanceCell.Options.UseTextOptions = True
        Me.Descrição.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Descrição.Caption = "Descrição"
        Me.Descrição.FieldName = "Descrição"
        Me.Descrição.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_1
        Me.Descrição.Name = "Descrição"
        '
        'layoutViewField_LayoutViewColumn1_1
        '
        Me.layoutViewField_LayoutViewColumn1_1.EditorPreferredWidth = 242
        Me.layoutViewField_LayoutViewColumn1_1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Name = "layoutViewField_LayoutViewColumn1_1"
        Me.layoutViewField_LayoutViewColumn1_1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Size = New System.Drawing.Size(244, 149)
        Me.layoutViewField_LayoutViewColumn1_1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_1.TextVisible = False
        '
        'Código
        '
        Me.Código.Caption = "Código"
        Me.Código.FieldName = "Código"
        Me.Código.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_2
        Me.Código.Name = "Código"
        '
        'layoutViewField_LayoutViewColumn1_2
        '
        Me.layoutViewField_LayoutViewColumn1_2.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_2.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Name = "layoutViewField_LayoutViewColumn1_2"
        Me.layoutViewField_LayoutViewColumn1_2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Size = New System.Drawing.Size(117, 40)
        Me.layoutViewField_LayoutViewColumn1_2.TextSize = New System.Drawing.Size(50, 20)
        Me.layoutViewField_LayoutViewColumn1_2.TextToControlDistance = 5
        '
        'LayoutViewCard2
        '
        Me.LayoutViewCard2.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard2.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard2.GroupBordersVisible = False
        Me.LayoutViewCard2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_1})
        Me.LayoutViewCard2.Name = "LayoutViewCard2"
        Me.LayoutViewCard2.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewCard2.Text = "TemplateCard"
        '
        'grdControlLancado
        '
        Me.grdControlLancado.Location = New System.Drawing.Point(0, 438)
        Me.grdControlLancado.MainView = Me.grdViewLancado
        Me.grdControlLancado.MenuManager = Me.RibbonControl1
        Me.grdControlLancado.Name = "grdControlLancado"
        Me.grdControlLancado.Size = New System.Drawing.Size(486, 213)
        Me.grdControlLancado.TabIndex = 14
        Me.grdControlLancado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLancado})
        '
        'grdViewLancado
        '
        Me.grdViewLancado.GridControl = Me.grdControlLancado
        Me.grdViewLancado.Name = "grdViewLancado"
        '
        'btnacimacategoria
        '
        Me.btnacimacategoria.Image = CType(resources.GetObject("btnacimacategoria.Image"), System.Drawing.Image)
        Me.btnacimacategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnacimacategoria.Location = New System.Drawing.Point(427, 210)
        Me.btnacimacategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnacimacategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnacimacategoria.Name = "btnacimacategoria"
        Me.btnacimacategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnacimacategoria.TabIndex = 43
        '
        'btnacimaprodutos
        '
        Me.btnacimaprodutos.Image = CType(resources.GetObject("btnacimaprodutos.Image"), System.Drawing.Image)
        Me.btnacimaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnacimaprodutos.Location = New System.Drawing.Point(965, 210)
        Me.btnacimaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnacimaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnacimaprodutos.Name = "btnacimaprodutos"
        Me.btnacimaprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btnacimaprodutos.TabIndex = 44
        '
        'btnabaixocategoria
        '
        Me.btnabaixocategoria.Image = CType(resources.GetObject("btnabaixocategoria.Image"), System.Drawing.Image)
        Me.btnabaixocategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnabaixocategoria.Location = New System.Drawing.Point(427, 385)
        Me.btnabaixocategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnabaixocategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnabaixocategoria.Name = "btnabaixocategoria"
        Me.btnabaixocategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnabaixocategoria.TabIndex = 45
        '
        'btnbaixaprodutos
        '
        Me.btnbaixaprodutos.Image = CType(resources.GetObject("btnbaixaprodutos.Image"), System.Drawing.Image)
        Me.btnbaixaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnbaixaprodutos.Location = New System.Drawing.Point(965, 385)
        Me.btnbaixaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnbaixaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnbaixaprodutos.Name = "btnbaixaprodutos"
        Me.btnbaixaprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btnbaixaprodutos.TabIndex = 46
        '
        'grdControlResumo
        '
        Me.grdControlResumo.Location = New System.Drawing.Point(492, 438)
        Me.grdControlResumo.MainView = Me.grdViewResumo
        Me.grdControlResumo.MenuManager = Me.RibbonControl1
        Me.grdControlResumo.Name = "grdControlResumo"
        Me.grdControlResumo.Size = New System.Drawing.Size(266, 213)
        Me.grdControlResumo.TabIndex = 49
        Me.grdControlResumo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResumo})
        '
        'grdViewResumo
        '
        Me.grdViewResumo.GridControl = Me.grdControlResumo
        Me.grdViewResumo.Name = "grdViewResumo"
        '
        'frm_combo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlResumo)
        Me.Controls.Add(Me.btnbaixaprodutos)
        Me.Controls.Add(Me.btnabaixocategoria)
        Me.Controls.Add(Me.btnacimaprodutos)
        Me.Controls.Add(Me.btnacimacategoria)
        Me.Controls.Add(Me.grdControlProdutos)
        Me.Controls.Add(Me.grdControlLancado)
        Me.Controls.Add(Me.grdControlSubGrupo)
        Me.Controls.Add(Me.panteclado)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_combo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combo"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panteclado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLancado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
