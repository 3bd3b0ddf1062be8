<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_mapa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_mapa))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.prgbarra = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlCartao = New DevExpress.XtraGrid.GridControl()
        Me.lytViewCartao = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.cartao = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.LayoutViewField1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.fechado = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.agrupado = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnbaixoprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.btncimaprodutos = New DevExpress.XtraEditors.CheckButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.prgbarra2 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.lbltotalgeral = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalfechado = New DevExpress.XtraEditors.LabelControl()
        Me.lbltotalaberto = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblvalortotal = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lytViewCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.prgbarra2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.prgbarra})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.True
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.True
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.True
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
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
        Me.BarButtonItem1.Caption = "SELECIONAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "VOLTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ESC)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'prgbarra
        '
        Me.prgbarra.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.prgbarra.Edit = Me.RepositoryItemProgressBar1
        Me.prgbarra.Id = 4
        Me.prgbarra.Name = "prgbarra"
        Me.prgbarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.prgbarra.Width = 250
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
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
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.prgbarra)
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
        Me.LayoutControl1.Controls.Add(Me.grdControlCartao)
        Me.LayoutControl1.Controls.Add(Me.Panel3)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.grdControlProduto)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(410, 497, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlCartao
        '
        Me.grdControlCartao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grdControlCartao.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grdControlCartao.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grdControlCartao.Location = New System.Drawing.Point(12, 12)
        Me.grdControlCartao.LookAndFeel.SkinName = "Glass Oceans"
        Me.grdControlCartao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlCartao.MainView = Me.lytViewCartao
        Me.grdControlCartao.MenuManager = Me.RibbonControl1
        Me.grdControlCartao.Name = "grdControlCartao"
        Me.grdControlCartao.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemButtonEdit2})
        Me.grdControlCartao.Size = New System.Drawing.Size(942, 300)
        Me.grdControlCartao.TabIndex = 44
        Me.grdControlCartao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewCartao})
        '
        'lytViewCartao
        '
        Me.lytViewCartao.Appearance.Card.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.Card.Options.UseBackColor = True
        Me.lytViewCartao.Appearance.FieldValue.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.FieldValue.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lytViewCartao.Appearance.FieldValue.ForeColor = System.Drawing.Color.Black
        Me.lytViewCartao.Appearance.FieldValue.Options.UseBackColor = True
        Me.lytViewCartao.Appearance.FieldValue.Options.UseFont = True
        Me.lytViewCartao.Appearance.FieldValue.Options.UseForeColor = True
        Me.lytViewCartao.Appearance.FieldValue.Options.UseTextOptions = True
        Me.lytViewCartao.Appearance.FieldValue.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lytViewCartao.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.lytViewCartao.Appearance.ViewBackground.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.ViewBackground.Options.UseBackColor = True
        Me.lytViewCartao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lytViewCartao.CardHorzInterval = 0
        Me.lytViewCartao.CardMinSize = New System.Drawing.Size(108, 60)
        Me.lytViewCartao.CardVertInterval = 1
        Me.lytViewCartao.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.cartao, Me.fechado, Me.agrupado})
        Me.lytViewCartao.GridControl = Me.grdControlCartao
        Me.lytViewCartao.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_3, Me.layoutViewField_LayoutViewColumn1})
        Me.lytViewCartao.Name = "lytViewCartao"
        Me.lytViewCartao.OptionsItemText.TextToControlDistance = 0
        Me.lytViewCartao.OptionsView.ShowCardCaption = False
        Me.lytViewCartao.OptionsView.ShowCardExpandButton = False
        Me.lytViewCartao.OptionsView.ShowCardLines = False
        Me.lytViewCartao.OptionsView.ShowHeaderPanel = False
        Me.lytViewCartao.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.SingleColumn
        Me.lytViewCartao.PaintStyleName = "Skin"
        Me.lytViewCartao.TemplateCard = Me.LayoutViewCard2
        '
        'cartao
        '
        Me.cartao.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cartao.AppearanceCell.Options.UseFont = True
        Me.cartao.AppearanceCell.Options.UseTextOptions = True
        Me.cartao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cartao.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.cartao.Caption = "cartao"
        Me.cartao.FieldName = "cartao"
        Me.cartao.LayoutViewField = Me.LayoutViewField1
        Me.cartao.Name = "cartao"
        Me.cartao.OptionsColumn.AllowEdit = False
        Me.cartao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.cartao.OptionsFilter.AllowFilter = False
        '
        'LayoutViewField1
        '
        Me.LayoutViewField1.EditorPreferredWidth = 217
        Me.LayoutViewField1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutViewField1.Name = "LayoutViewField1"
        Me.LayoutViewField1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewField1.Size = New System.Drawing.Size(217, 36)
        Me.LayoutViewField1.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutViewField1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutViewField1.TextToControlDistance = 0
        Me.LayoutViewField1.TextVisible = False
        '
        'fechado
        '
        Me.fechado.Caption = "fechado"
        Me.fechado.FieldName = "fechado"
        Me.fechado.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_3
        Me.fechado.Name = "fechado"
        '
        'layoutViewField_LayoutViewColumn1_3
        '
        Me.layoutViewField_LayoutViewColumn1_3.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_3.Location = New System.Drawing.Point(0, 20)
        Me.layoutViewField_LayoutViewColumn1_3.Name = "layoutViewField_LayoutViewColumn1_3"
        Me.layoutViewField_LayoutViewColumn1_3.Size = New System.Drawing.Size(217, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextSize = New System.Drawing.Size(51, 20)
        Me.layoutViewField_LayoutViewColumn1_3.TextToControlDistance = 0
        '
        'agrupado
        '
        Me.agrupado.Caption = "agrupado"
        Me.agrupado.FieldName = "agrupado"
        Me.agrupado.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.agrupado.Name = "agrupado"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 16)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(217, 20)
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(43, 20)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 0
        '
        'LayoutViewCard2
        '
        Me.LayoutViewCard2.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard2.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.LayoutViewCard2.GroupBordersVisible = False
        Me.LayoutViewCard2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutViewField1})
        Me.LayoutViewCard2.Name = "LayoutViewCard2"
        Me.LayoutViewCard2.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewCard2.Text = "TemplateCard"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.LookAndFeel.SkinName = "Coffee"
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit2.LookAndFeel.SkinName = "McSkin"
        Me.RepositoryItemButtonEdit2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnbaixoprodutos)
        Me.Panel3.Controls.Add(Me.btncimaprodutos)
        Me.Panel3.Location = New System.Drawing.Point(958, 12)
        Me.Panel3.MaximumSize = New System.Drawing.Size(38, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(38, 300)
        Me.Panel3.TabIndex = 31
        '
        'btnbaixoprodutos
        '
        Me.btnbaixoprodutos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnbaixoprodutos.Image = CType(resources.GetObject("btnbaixoprodutos.Image"), System.Drawing.Image)
        Me.btnbaixoprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnbaixoprodutos.Location = New System.Drawing.Point(0, 253)
        Me.btnbaixoprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnbaixoprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnbaixoprodutos.Name = "btnbaixoprodutos"
        Me.btnbaixoprodutos.Size = New System.Drawing.Size(38, 47)
        Me.btnbaixoprodutos.TabIndex = 43
        '
        'btncimaprodutos
        '
        Me.btncimaprodutos.Dock = System.Windows.Forms.DockStyle.Top
        Me.btncimaprodutos.Image = CType(resources.GetObject("btncimaprodutos.Image"), System.Drawing.Image)
        Me.btncimaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btncimaprodutos.Location = New System.Drawing.Point(0, 0)
        Me.btncimaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btncimaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btncimaprodutos.Name = "btncimaprodutos"
        Me.btncimaprodutos.Size = New System.Drawing.Size(38, 47)
        Me.btncimaprodutos.TabIndex = 42
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblvalortotal)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.prgbarra2)
        Me.PanelControl1.Controls.Add(Me.PictureEdit2)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Controls.Add(Me.lbltotalgeral)
        Me.PanelControl1.Controls.Add(Me.lbltotalfechado)
        Me.PanelControl1.Controls.Add(Me.lbltotalaberto)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(673, 316)
        Me.PanelControl1.MaximumSize = New System.Drawing.Size(323, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(323, 262)
        Me.PanelControl1.TabIndex = 5
        '
        'prgbarra2
        '
        Me.prgbarra2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.prgbarra2.Location = New System.Drawing.Point(2, 229)
        Me.prgbarra2.MenuManager = Me.RibbonControl1
        Me.prgbarra2.Name = "prgbarra2"
        Me.prgbarra2.Properties.LookAndFeel.SkinName = "Office 2013"
        Me.prgbarra2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.prgbarra2.Size = New System.Drawing.Size(319, 31)
        Me.prgbarra2.TabIndex = 5
        Me.prgbarra2.Visible = False
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = My.Resources.Resources.kteatime
        Me.PictureEdit2.Location = New System.Drawing.Point(5, 66)
        Me.PictureEdit2.MenuManager = Me.RibbonControl1
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit2.Size = New System.Drawing.Size(82, 45)
        Me.PictureEdit2.TabIndex = 10
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.assistant
        Me.PictureEdit1.Location = New System.Drawing.Point(5, 5)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(82, 64)
        Me.PictureEdit1.TabIndex = 9
        '
        'lbltotalgeral
        '
        Me.lbltotalgeral.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalgeral.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalgeral.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbltotalgeral.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lbltotalgeral.Location = New System.Drawing.Point(170, 117)
        Me.lbltotalgeral.Name = "lbltotalgeral"
        Me.lbltotalgeral.Size = New System.Drawing.Size(148, 23)
        Me.lbltotalgeral.TabIndex = 8
        Me.lbltotalgeral.Text = "0"
        '
        'lbltotalfechado
        '
        Me.lbltotalfechado.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalfechado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalfechado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbltotalfechado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lbltotalfechado.Location = New System.Drawing.Point(170, 88)
        Me.lbltotalfechado.Name = "lbltotalfechado"
        Me.lbltotalfechado.Size = New System.Drawing.Size(148, 23)
        Me.lbltotalfechado.TabIndex = 7
        Me.lbltotalfechado.Text = "0"
        '
        'lbltotalaberto
        '
        Me.lbltotalaberto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalaberto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalaberto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbltotalaberto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lbltotalaberto.Location = New System.Drawing.Point(170, 30)
        Me.lbltotalaberto.Name = "lbltotalaberto"
        Me.lbltotalaberto.Size = New System.Drawing.Size(148, 23)
        Me.lbltotalaberto.TabIndex = 6
        Me.lbltotalaberto.Text = "0"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(5, 117)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(133, 23)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "TOTAL GERAL"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(159, 59)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(162, 23)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "TOTAL FECHADO"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(142, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(176, 33)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "TOTAL ABERTO"
        '
        'grdControlProduto
        '
        Me.grdControlProduto.Location = New System.Drawing.Point(12, 316)
        Me.grdControlProduto.MainView = Me.grdViewProduto
        Me.grdControlProduto.MenuManager = Me.RibbonControl1
        Me.grdControlProduto.Name = "grdControlProduto"
        Me.grdControlProduto.Size = New System.Drawing.Size(657, 262)
        Me.grdControlProduto.TabIndex = 4
        Me.grdControlProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProduto})
        '
        'grdViewProduto
        '
        Me.grdViewProduto.GridControl = Me.grdControlProduto
        Me.grdViewProduto.Name = "grdViewProduto"
        Me.grdViewProduto.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlProduto
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 304)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(661, 266)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(661, 304)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(327, 266)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.Panel3
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(946, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(42, 304)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdControlCartao
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(946, 304)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(5, 166)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(67, 23)
        Me.LabelControl4.TabIndex = 11
        Me.LabelControl4.Text = "VALOR"
        '
        'lblvalortotal
        '
        Me.lblvalortotal.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalortotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblvalortotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblvalortotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblvalortotal.Location = New System.Drawing.Point(170, 166)
        Me.lblvalortotal.Name = "lblvalortotal"
        Me.lblvalortotal.Size = New System.Drawing.Size(148, 23)
        Me.lblvalortotal.TabIndex = 12
        Me.lblvalortotal.Text = "0,00"
        '
        'frm_mapa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_mapa"
        Me.ShowInTaskbar = False
        Me.Text = "Mapa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lytViewCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.prgbarra2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlProduto As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProduto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnbaixoprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents btncimaprodutos As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbltotalgeral As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotalfechado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotalaberto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlCartao As DevExpress.XtraGrid.GridControl
    Friend WithEvents lytViewCartao As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents cartao As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewField1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents fechado As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1_3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard2 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents agrupado As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents prgbarra As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents prgbarra2 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblvalortotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
