<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_complemento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_complemento))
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
        Me.grdControlListaVendidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewListaVendidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.lytViewSubGrupos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.SubGrupo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.lytViewProdutos = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.Produtos = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Codigo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtqtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblvalor = New DevExpress.XtraEditors.LabelControl()
        Me.lblunidade = New DevExpress.XtraEditors.LabelControl()
        Me.lbldescricao = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.panteclado = New DevExpress.XtraEditors.PanelControl()
        Me.btnabaixocategoria = New DevExpress.XtraEditors.CheckButton()
        Me.btnacimacategoria = New DevExpress.XtraEditors.CheckButton()
        Me.btnbaixoprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btncimaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlListaVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewListaVendidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewSubGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panteclado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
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
        Me.BarButtonItem1.Caption = "GRAVAR(F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "OBSERVAÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(*)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "PROCURAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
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
        'grdControlListaVendidos
        '
        Me.grdControlListaVendidos.Location = New System.Drawing.Point(0, 210)
        Me.grdControlListaVendidos.MainView = Me.grdViewListaVendidos
        Me.grdControlListaVendidos.MenuManager = Me.RibbonControl1
        Me.grdControlListaVendidos.Name = "grdControlListaVendidos"
        Me.grdControlListaVendidos.Size = New System.Drawing.Size(764, 217)
        Me.grdControlListaVendidos.TabIndex = 3
        Me.grdControlListaVendidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListaVendidos})
        '
        'grdViewListaVendidos
        '
        Me.grdViewListaVendidos.GridControl = Me.grdControlListaVendidos
        Me.grdViewListaVendidos.Name = "grdViewListaVendidos"
        Me.grdViewListaVendidos.OptionsView.ShowGroupPanel = False
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(0, 433)
        Me.grdControlSubGrupo.MainView = Me.lytViewSubGrupos
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(413, 218)
        Me.grdControlSubGrupo.TabIndex = 4
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewSubGrupos})
        '
        'lytViewSubGrupos
        '
        Me.lytViewSubGrupos.Appearance.CardCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lytViewSubGrupos.Appearance.CardCaption.Options.UseFont = True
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
        Me.SubGrupo.Caption = "SubGrupo"
        Me.SubGrupo.FieldName = "SubGrupo"
        Me.SubGrupo.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.SubGrupo.Name = "SubGrupo"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 196
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(196, 20)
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
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(462, 433)
        Me.grdControlProdutos.MainView = Me.lytViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(503, 218)
        Me.grdControlProdutos.TabIndex = 5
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
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.txtcodigo)
        Me.GroupControl1.Controls.Add(Me.SimpleButton1)
        Me.GroupControl1.Controls.Add(Me.txtqtd)
        Me.GroupControl1.Controls.Add(Me.lblvalor)
        Me.GroupControl1.Controls.Add(Me.lblunidade)
        Me.GroupControl1.Controls.Add(Me.lbldescricao)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 121)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1008, 83)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Dados do Produto"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = CType(resources.GetObject("SimpleButton1.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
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
        'lblvalor
        '
        Me.lblvalor.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblvalor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblvalor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblvalor.Location = New System.Drawing.Point(685, 46)
        Me.lblvalor.Name = "lblvalor"
        Me.lblvalor.Size = New System.Drawing.Size(164, 26)
        Me.lblvalor.TabIndex = 8
        '
        'lblunidade
        '
        Me.lblunidade.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblunidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblunidade.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblunidade.Location = New System.Drawing.Point(630, 46)
        Me.lblunidade.Name = "lblunidade"
        Me.lblunidade.Size = New System.Drawing.Size(49, 26)
        Me.lblunidade.TabIndex = 7
        '
        'lbldescricao
        '
        Me.lbldescricao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldescricao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbldescricao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lbldescricao.Location = New System.Drawing.Point(118, 46)
        Me.lbldescricao.Name = "lbldescricao"
        Me.lbldescricao.Size = New System.Drawing.Size(506, 26)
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
        Me.LabelControl4.Size = New System.Drawing.Size(34, 16)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Valor"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(630, 24)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(24, 16)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Und"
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
        Me.panteclado.Location = New System.Drawing.Point(770, 210)
        Me.panteclado.Name = "panteclado"
        Me.panteclado.Size = New System.Drawing.Size(238, 191)
        Me.panteclado.TabIndex = 7
        '
        'btnabaixocategoria
        '
        Me.btnabaixocategoria.Image = CType(resources.GetObject("btnabaixocategoria.Image"), System.Drawing.Image)
        Me.btnabaixocategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnabaixocategoria.Location = New System.Drawing.Point(419, 604)
        Me.btnabaixocategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnabaixocategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnabaixocategoria.Name = "btnabaixocategoria"
        Me.btnabaixocategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnabaixocategoria.TabIndex = 47
        '
        'btnacimacategoria
        '
        Me.btnacimacategoria.Image = CType(resources.GetObject("btnacimacategoria.Image"), System.Drawing.Image)
        Me.btnacimacategoria.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnacimacategoria.Location = New System.Drawing.Point(419, 433)
        Me.btnacimacategoria.LookAndFeel.SkinName = "McSkin"
        Me.btnacimacategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnacimacategoria.Name = "btnacimacategoria"
        Me.btnacimacategoria.Size = New System.Drawing.Size(37, 47)
        Me.btnacimacategoria.TabIndex = 46
        '
        'btnbaixoprodutos
        '
        Me.btnbaixoprodutos.Image = CType(resources.GetObject("btnbaixoprodutos.Image"), System.Drawing.Image)
        Me.btnbaixoprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnbaixoprodutos.Location = New System.Drawing.Point(971, 604)
        Me.btnbaixoprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnbaixoprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnbaixoprodutos.Name = "btnbaixoprodutos"
        Me.btnbaixoprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btnbaixoprodutos.TabIndex = 49
        '
        'btncimaprodutos
        '
        Me.btncimaprodutos.Image = CType(resources.GetObject("btncimaprodutos.Image"), System.Drawing.Image)
        Me.btncimaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btncimaprodutos.Location = New System.Drawing.Point(971, 433)
        Me.btncimaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btncimaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btncimaprodutos.Name = "btncimaprodutos"
        Me.btncimaprodutos.Size = New System.Drawing.Size(37, 47)
        Me.btncimaprodutos.TabIndex = 48
        '
        'txtcodigo
        '
        Me.txtcodigo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcodigo.Location = New System.Drawing.Point(12, 46)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 27)
        Me.txtcodigo.TabIndex = 9
        '
        'frm_complemento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 682)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnbaixoprodutos)
        Me.Controls.Add(Me.btncimaprodutos)
        Me.Controls.Add(Me.btnabaixocategoria)
        Me.Controls.Add(Me.btnacimacategoria)
        Me.Controls.Add(Me.panteclado)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.grdControlProdutos)
        Me.Controls.Add(Me.grdControlSubGrupo)
        Me.Controls.Add(Me.grdControlListaVendidos)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_complemento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Complemento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlListaVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewListaVendidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewSubGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtqtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panteclado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlListaVendidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewListaVendidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtqtd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblvalor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblunidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbldescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents panteclado As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lytViewSubGrupos As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents lytViewProdutos As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents btnabaixocategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnacimacategoria As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btnbaixoprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btncimaprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SubGrupo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents Produtos As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents Codigo As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard2 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
End Class
