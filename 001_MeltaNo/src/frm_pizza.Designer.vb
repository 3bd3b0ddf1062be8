Imports MeltaNo.clsPrincipal
Imports DevExpress.XtraGrid

Partial Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pizza))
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
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.lblunitario = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lbldescricao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnbaixoprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btncimaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btnabaixocategoria = New DevExpress.XtraEditors.CheckButton()
        Me.btnacimacategoria = New DevExpress.XtraEditors.CheckButton()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.lytViewProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.Produtos = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Codigo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.lytViewSubGrupos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.SubGrupo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdControlListaVendidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewListaVendidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.txtcodigocomplemento = New System.Windows.Forms.TextBox()
        Me.lblunitariocomplemento = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lbldescricaocomplemento = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.lbltotal = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalcomplemento = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalpizza = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlComplemento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewComplemento = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlListaVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewListaVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.grdControlComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl1.ShowCategoryInCaption = False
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
        Me.BarButtonItem1.Caption = "GRAVAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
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
        Me.BarButtonItem2.Caption = "PROCURAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "OBSERVAÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(*)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 4
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "VOLTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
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
        'GroupControl2
        '
        Me.GroupControl2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl2.AppearanceCaption.Options.UseFont = True
        Me.GroupControl2.Controls.Add(Me.txtcodigo)
        Me.GroupControl2.Controls.Add(Me.lblunitario)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.lbldescricao)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 121)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(512, 68)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "Dados do Produto Pizza"
        '
        'txtcodigo
        '
        Me.txtcodigo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(5, 36)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(78, 27)
        Me.txtcodigo.TabIndex = 9
        '
        'lblunitario
        '
        Me.lblunitario.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblunitario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblunitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblunitario.Location = New System.Drawing.Point(416, 38)
        Me.lblunitario.Name = "lblunitario"
        Me.lblunitario.Size = New System.Drawing.Size(91, 23)
        Me.lblunitario.TabIndex = 8
        Me.lblunitario.Text = "0,00"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(416, 19)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Valor"
        '
        'lbldescricao
        '
        Me.lbldescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbldescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbldescricao.Location = New System.Drawing.Point(89, 40)
        Me.lbldescricao.Name = "lbldescricao"
        Me.lbldescricao.Size = New System.Drawing.Size(321, 23)
        Me.lbldescricao.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(89, 27)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Descrição"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Código"
        '
        'btnbaixoprodutos
        '
        Me.btnbaixoprodutos.Image = CType(resources.GetObject("btnbaixoprodutos.Image"), System.Drawing.Image)
        Me.btnbaixoprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnbaixoprodutos.Location = New System.Drawing.Point(966, 361)
        Me.btnbaixoprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnbaixoprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnbaixoprodutos.Name = "btnbaixoprodutos"
        Me.btnbaixoprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btnbaixoprodutos.TabIndex = 55
        '
        'btncimaprodutos
        '
        Me.btncimaprodutos.Image = CType(resources.GetObject("btncimaprodutos.Image"), System.Drawing.Image)
        Me.btncimaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btncimaprodutos.Location = New System.Drawing.Point(966, 188)
        Me.btncimaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btncimaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btncimaprodutos.Name = "btncimaprodutos"
        Me.btncimaprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btncimaprodutos.TabIndex = 54
        '
        'btnabaixocategoria
        '
        Me.btnabaixocategoria.Image = CType(resources.GetObject("btnabaixocategoria.Image"), System.Drawing.Image)
        Me.btnabaixocategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnabaixocategoria.Location = New System.Drawing.Point(419, 361)
        Me.btnabaixocategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnabaixocategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnabaixocategoria.Name = "btnabaixocategoria"
        Me.btnabaixocategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnabaixocategoria.TabIndex = 53
        '
        'btnacimacategoria
        '
        Me.btnacimacategoria.Image = CType(resources.GetObject("btnacimacategoria.Image"), System.Drawing.Image)
        Me.btnacimacategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnacimacategoria.Location = New System.Drawing.Point(419, 190)
        Me.btnacimacategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnacimacategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnacimacategoria.Name = "btnacimacategoria"
        Me.btnacimacategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnacimacategoria.TabIndex = 52
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(462, 190)
        Me.grdControlProdutos.MainView = Me.lytViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(491, 218)
        Me.grdControlProdutos.TabIndex = 3
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewProdutos})
        '
        'lytViewProdutos
        '
        Me.lytViewProdutos.CardHorzInterval = 0
        Me.lytViewProdutos.CardMinSize = New System.Drawing.Size(232, 150)
        Me.lytViewProdutos.CardVertInterval = 0
        Me.lytViewProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.Produtos, Me.Codigo})
        Me.lytViewProdutos.GridControl = Me.grdControlProdutos
        Me.lytViewProdutos.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_2})
        Me.lytViewProdutos.Name = "lytViewProdutos"
        Me.lytViewProdutos.OptionsItemText.TextToControlDistance = 0
        Me.lytViewProdutos.OptionsView.ShowCardCaption = False
        Me.lytViewProdutos.OptionsView.ShowCardExpandButton = False
        Me.lytViewProdutos.TemplateCard = Me.LayoutViewCard2
        '
        'Produtos
        '
        Me.Produtos.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Produtos.AppearanceCell.Options.UseFont = True
        Me.Produtos.AppearanceCell.Options.UseTextOptions = True
        Me.Produtos.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Produtos.Caption = "Produtos"
        Me.Produtos.FieldName = "Produtos"
        Me.Produtos.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_1
        Me.Produtos.Name = "Produtos"
        '
        'layoutViewField_LayoutViewColumn1_1
        '
        Me.layoutViewField_LayoutViewColumn1_1.EditorPreferredWidth = 230
        Me.layoutViewField_LayoutViewColumn1_1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Name = "layoutViewField_LayoutViewColumn1_1"
        Me.layoutViewField_LayoutViewColumn1_1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Size = New System.Drawing.Size(230, 20)
        Me.layoutViewField_LayoutViewColumn1_1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_1.TextVisible = False
        '
        'Codigo
        '
        Me.Codigo.Caption = "Codigo"
        Me.Codigo.FieldName = "Codigo"
        Me.Codigo.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_2
        Me.Codigo.Name = "Codigo"
        '
        'layoutViewField_LayoutViewColumn1_2
        '
        Me.layoutViewField_LayoutViewColumn1_2.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_2.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Name = "layoutViewField_LayoutViewColumn1_2"
        Me.layoutViewField_LayoutViewColumn1_2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Size = New System.Drawing.Size(118, 40)
        Me.layoutViewField_LayoutViewColumn1_2.TextSize = New System.Drawing.Size(47, 20)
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
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(0, 195)
        Me.grdControlSubGrupo.MainView = Me.lytViewSubGrupos
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(413, 218)
        Me.grdControlSubGrupo.TabIndex = 2
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewSubGrupos})
        '
        'lytViewSubGrupos
        '
        Me.lytViewSubGrupos.Appearance.Card.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewSubGrupos.Appearance.Card.Options.UseFont = True
        Me.lytViewSubGrupos.Appearance.CardCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewSubGrupos.Appearance.CardCaption.Options.UseFont = True
        Me.lytViewSubGrupos.Appearance.FieldCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewSubGrupos.Appearance.FieldCaption.Options.UseFont = True
        Me.lytViewSubGrupos.Appearance.FieldValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lytViewSubGrupos.Appearance.FieldValue.Options.UseFont = True
        Me.lytViewSubGrupos.Appearance.FieldValue.Options.UseTextOptions = True
        Me.lytViewSubGrupos.Appearance.FieldValue.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lytViewSubGrupos.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewSubGrupos.Appearance.ViewCaption.Options.UseFont = True
        Me.lytViewSubGrupos.CardMinSize = New System.Drawing.Size(198, 126)
        Me.lytViewSubGrupos.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.SubGrupo})
        Me.lytViewSubGrupos.GridControl = Me.grdControlSubGrupo
        Me.lytViewSubGrupos.Name = "lytViewSubGrupos"
        Me.lytViewSubGrupos.OptionsItemText.TextToControlDistance = 0
        Me.lytViewSubGrupos.OptionsView.ShowCardCaption = False
        Me.lytViewSubGrupos.OptionsView.ShowCardExpandButton = False
        Me.lytViewSubGrupos.TemplateCard = Me.LayoutViewCard1
        '
        'SubGrupo
        '
        Me.SubGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.SubGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SubGrupo.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubGrupo.AppearanceHeader.Options.UseFont = True
        Me.SubGrupo.Caption = "SubGrupo"
        Me.SubGrupo.FieldName = "SubGrupo"
        Me.SubGrupo.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.SubGrupo.Name = "SubGrupo"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 198
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(198, 126)
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1.TextVisible = False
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
        'grdControlListaVendidos
        '
        Me.grdControlListaVendidos.Location = New System.Drawing.Point(0, 419)
        Me.grdControlListaVendidos.MainView = Me.grdViewListaVendidos
        Me.grdControlListaVendidos.MenuManager = Me.RibbonControl1
        Me.grdControlListaVendidos.Name = "grdControlListaVendidos"
        Me.grdControlListaVendidos.Size = New System.Drawing.Size(460, 232)
        Me.grdControlListaVendidos.TabIndex = 4
        Me.grdControlListaVendidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListaVendidos})
        '
        'grdViewListaVendidos
        '
        Me.grdViewListaVendidos.GridControl = Me.grdControlListaVendidos
        Me.grdViewListaVendidos.Name = "grdViewListaVendidos"
        Me.grdViewListaVendidos.OptionsView.ShowGroupPanel = False
        '
        'GroupControl3
        '
        Me.GroupControl3.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl3.AppearanceCaption.Options.UseFont = True
        Me.GroupControl3.Controls.Add(Me.txtcodigocomplemento)
        Me.GroupControl3.Controls.Add(Me.lblunitariocomplemento)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.lbldescricaocomplemento)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Location = New System.Drawing.Point(518, 121)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(485, 68)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Dados do Produto Complemento"
        '
        'txtcodigocomplemento
        '
        Me.txtcodigocomplemento.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigocomplemento.Location = New System.Drawing.Point(5, 36)
        Me.txtcodigocomplemento.Name = "txtcodigocomplemento"
        Me.txtcodigocomplemento.Size = New System.Drawing.Size(78, 27)
        Me.txtcodigocomplemento.TabIndex = 9
        '
        'lblunitariocomplemento
        '
        Me.lblunitariocomplemento.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunitariocomplemento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblunitariocomplemento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblunitariocomplemento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblunitariocomplemento.Location = New System.Drawing.Point(388, 38)
        Me.lblunitariocomplemento.Name = "lblunitariocomplemento"
        Me.lblunitariocomplemento.Size = New System.Drawing.Size(90, 23)
        Me.lblunitariocomplemento.TabIndex = 8
        Me.lblunitariocomplemento.Text = "0,00"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Location = New System.Drawing.Point(388, 19)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl7.TabIndex = 7
        Me.LabelControl7.Text = "Valor"
        '
        'lbldescricaocomplemento
        '
        Me.lbldescricaocomplemento.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricaocomplemento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbldescricaocomplemento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbldescricaocomplemento.Location = New System.Drawing.Point(89, 40)
        Me.lbldescricaocomplemento.Name = "lbldescricaocomplemento"
        Me.lbldescricaocomplemento.Size = New System.Drawing.Size(293, 23)
        Me.lbldescricaocomplemento.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Location = New System.Drawing.Point(89, 27)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl9.TabIndex = 5
        Me.LabelControl9.Text = "Descrição"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Location = New System.Drawing.Point(5, 24)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl10.TabIndex = 4
        Me.LabelControl10.Text = "Código"
        '
        'GroupControl4
        '
        Me.GroupControl4.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl4.AppearanceCaption.Options.UseFont = True
        Me.GroupControl4.CaptionImage = CType(resources.GetObject("GroupControl4.CaptionImage"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.lbltotal)
        Me.GroupControl4.Controls.Add(Me.lbltotalcomplemento)
        Me.GroupControl4.Controls.Add(Me.lbltotalpizza)
        Me.GroupControl4.Controls.Add(Me.LabelControl11)
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.LabelControl3)
        Me.GroupControl4.Location = New System.Drawing.Point(846, 419)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(157, 232)
        Me.GroupControl4.TabIndex = 60
        Me.GroupControl4.Text = "Resumo"
        '
        'lbltotal
        '
        Me.lbltotal.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbltotal.Location = New System.Drawing.Point(6, 144)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(141, 23)
        Me.lbltotal.TabIndex = 11
        Me.lbltotal.Text = "0,00"
        '
        'lbltotalcomplemento
        '
        Me.lbltotalcomplemento.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalcomplemento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalcomplemento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalcomplemento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbltotalcomplemento.Location = New System.Drawing.Point(5, 98)
        Me.lbltotalcomplemento.Name = "lbltotalcomplemento"
        Me.lbltotalcomplemento.Size = New System.Drawing.Size(141, 23)
        Me.lbltotalcomplemento.TabIndex = 10
        Me.lbltotalcomplemento.Text = "0,00"
        '
        'lbltotalpizza
        '
        Me.lbltotalpizza.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalpizza.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalpizza.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalpizza.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbltotalpizza.Location = New System.Drawing.Point(5, 49)
        Me.lbltotalpizza.Name = "lbltotalpizza"
        Me.lbltotalpizza.Size = New System.Drawing.Size(141, 23)
        Me.lbltotalpizza.TabIndex = 9
        Me.lbltotalpizza.Text = "0,00"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Location = New System.Drawing.Point(6, 127)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(32, 16)
        Me.LabelControl11.TabIndex = 8
        Me.LabelControl11.Text = "Total"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Location = New System.Drawing.Point(5, 78)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(87, 16)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Complemento"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(5, 27)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(33, 16)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Pizza"
        '
        'grdControlComplemento
        '
        Me.grdControlComplemento.Location = New System.Drawing.Point(466, 419)
        Me.grdControlComplemento.MainView = Me.grdViewComplemento
        Me.grdControlComplemento.MenuManager = Me.RibbonControl1
        Me.grdControlComplemento.Name = "grdControlComplemento"
        Me.grdControlComplemento.Size = New System.Drawing.Size(374, 232)
        Me.grdControlComplemento.TabIndex = 5
        Me.grdControlComplemento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComplemento})
        '
        'grdViewComplemento
        '
        Me.grdViewComplemento.GridControl = Me.grdControlComplemento
        Me.grdViewComplemento.Name = "grdViewComplemento"
        Me.grdViewComplemento.OptionsView.ShowGroupPanel = False
        '
        'frm_pizza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlComplemento)
        Me.Controls.Add(Me.btnbaixoprodutos)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.btncimaprodutos)
        Me.Controls.Add(Me.grdControlSubGrupo)
        Me.Controls.Add(Me.grdControlProdutos)
        Me.Controls.Add(Me.btnacimacategoria)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.btnabaixocategoria)
        Me.Controls.Add(Me.grdControlListaVendidos)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_pizza"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pizza"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlListaVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewListaVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.grdControlComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewComplemento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
