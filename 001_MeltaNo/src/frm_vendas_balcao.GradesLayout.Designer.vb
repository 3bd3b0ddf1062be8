Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.RibbonPageGroup49.ItemLinks.Add(Me.btnImprimirResumoMesa)
        Me.RibbonPageGroup49.Name = "RibbonPageGroup49"
        Me.RibbonPageGroup49.ShowCaptionButton = False
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblgw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblstatus)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.prbbarra)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblresumo)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblhora)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNumeroCaixa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 695)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1024, 25)
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.Panel12)
        Me.LayoutControl2.Controls.Add(Me.Panel11)
        Me.LayoutControl2.Controls.Add(Me.Panel10)
        Me.LayoutControl2.Controls.Add(Me.Panel7)
        Me.LayoutControl2.Controls.Add(Me.Panel6)
        Me.LayoutControl2.Controls.Add(Me.Panel4)
        Me.LayoutControl2.Controls.Add(Me.Panel2)
        Me.LayoutControl2.Controls.Add(Me.grdControlCategoria)
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl2.Controls.Add(Me.panlogo)
        Me.LayoutControl2.Controls.Add(Me.Panel1)
        Me.LayoutControl2.Controls.Add(Me.Panel9)
        Me.LayoutControl2.Controls.Add(Me.Panel8)
        Me.LayoutControl2.Controls.Add(Me.Panel3)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(896, 448, 431, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(1024, 557)
        Me.LayoutControl2.TabIndex = 40
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Controls.Add(Me.txtqtd)
        Me.Panel12.Controls.Add(Me.lblqtd)
        Me.Panel12.Location = New System.Drawing.Point(906, 2)
        Me.Panel12.MaximumSize = New System.Drawing.Size(116, 70)
        Me.Panel12.MinimumSize = New System.Drawing.Size(116, 70)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(116, 70)
        Me.Panel12.TabIndex = 42
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Image = My.Resources.Resources.qtd_texto
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 19)
        Me.Label7.TabIndex = 67
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.Controls.Add(Me.lblunidade)
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Location = New System.Drawing.Point(828, 2)
        Me.Panel11.MaximumSize = New System.Drawing.Size(74, 70)
        Me.Panel11.MinimumSize = New System.Drawing.Size(74, 70)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(74, 70)
        Me.Panel11.TabIndex = 41
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.lblunitario)
        Me.Panel10.Location = New System.Drawing.Point(684, 2)
        Me.Panel10.MaximumSize = New System.Drawing.Size(140, 70)
        Me.Panel10.MinimumSize = New System.Drawing.Size(140, 70)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(140, 70)
        Me.Panel10.TabIndex = 40
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.lbldescricaoproduto)
        Me.Panel7.Location = New System.Drawing.Point(311, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(369, 70)
        Me.Panel7.TabIndex = 39
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel6.Controls.Add(Me.txtcodigo)
        Me.Panel6.Controls.Add(Me.lblcodigo)
        Me.Panel6.Location = New System.Drawing.Point(217, 2)
        Me.Panel6.MaximumSize = New System.Drawing.Size(90, 70)
        Me.Panel6.MinimumSize = New System.Drawing.Size(90, 70)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(90, 70)
        Me.Panel6.TabIndex = 38
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.txtatendente)
        Me.Panel4.Controls.Add(Me.lblatendente)
        Me.Panel4.Location = New System.Drawing.Point(118, 2)
        Me.Panel4.MaximumSize = New System.Drawing.Size(95, 70)
        Me.Panel4.MinimumSize = New System.Drawing.Size(95, 70)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(95, 70)
        Me.Panel4.TabIndex = 37
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = My.Resources.Resources.fundo_base_campo_texto1
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.txtcartao)
        Me.Panel2.Controls.Add(Me.lblcartao)
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.MaximumSize = New System.Drawing.Size(112, 70)
        Me.Panel2.MinimumSize = New System.Drawing.Size(112, 70)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(112, 70)
        Me.Panel2.TabIndex = 36
        '
        'grdControlCategoria
        '
        Me.grdControlCategoria.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grdControlCategoria.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grdControlCategoria.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grdControlCategoria.Location = New System.Drawing.Point(492, 320)
        Me.grdControlCategoria.LookAndFeel.SkinName = "Glass Oceans"
        Me.grdControlCategoria.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlCategoria.MainView = Me.layViewCategoria
        Me.grdControlCategoria.MenuManager = Me.RibbonControl1
        Me.grdControlCategoria.Name = "grdControlCategoria"
        Me.grdControlCategoria.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemButtonEdit2})
        Me.grdControlCategoria.Size = New System.Drawing.Size(488, 166)
        Me.grdControlCategoria.TabIndex = 35
        Me.grdControlCategoria.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.layViewCategoria})
        '
        'layViewCategoria
        '
        Me.layViewCategoria.Appearance.Card.BackColor = System.Drawing.Color.Transparent
        Me.layViewCategoria.Appearance.Card.Options.UseBackColor = True
        Me.layViewCategoria.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.layViewCategoria.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.layViewCategoria.Appearance.ViewBackground.BackColor = System.Drawing.Color.Transparent
        Me.layViewCategoria.Appearance.ViewBackground.Options.UseBackColor = True
        Me.layViewCategoria.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.layViewCategoria.CardHorzInterval = 0
        Me.layViewCategoria.CardMinSize = New System.Drawing.Size(217, 70)
        Me.layViewCategoria.CardVertInterval = 1
        Me.layViewCategoria.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.SubGrupo, Me.cor})
        Me.layViewCategoria.GridControl = Me.grdControlCategoria
        Me.layViewCategoria.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_3})
        Me.layViewCategoria.Name = "layViewCategoria"
        Me.layViewCategoria.OptionsBehavior.AllowRuntimeCustomization = False
        Me.layViewCategoria.OptionsItemText.TextToControlDistance = 0
        Me.layViewCategoria.OptionsView.ShowCardCaption = False
        Me.layViewCategoria.OptionsView.ShowCardExpandButton = False
        Me.layViewCategoria.OptionsView.ShowCardLines = False
        Me.layViewCategoria.OptionsView.ShowHeaderPanel = False
        Me.layViewCategoria.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiColumn
        Me.layViewCategoria.PaintStyleName = "Skin"
        Me.layViewCategoria.TemplateCard = Me.LayoutViewCard2
        '
        'SubGrupo
        '
        Me.SubGrupo.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SubGrupo.AppearanceCell.Options.UseFont = True
        Me.SubGrupo.AppearanceCell.Options.UseTextOptions = True
        Me.SubGrupo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SubGrupo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SubGrupo.Caption = "SubGrupo"
        Me.SubGrupo.FieldName = "SubGrupo"
        Me.SubGrupo.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_2
        Me.SubGrupo.Name = "SubGrupo"
        Me.SubGrupo.OptionsColumn.AllowEdit = False
        Me.SubGrupo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.SubGrupo.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_LayoutViewColumn1_2
        '
        Me.layoutViewField_LayoutViewColumn1_2.EditorPreferredWidth = 217
        Me.layoutViewField_LayoutViewColumn1_2.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Name = "layoutViewField_LayoutViewColumn1_2"
        Me.layoutViewField_LayoutViewColumn1_2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.Size = New System.Drawing.Size(217, 40)
        Me.layoutViewField_LayoutViewColumn1_2.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_LayoutViewColumn1_2.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_2.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_2.TextVisible = False
        '
        'cor
        '
        Me.cor.Caption = "cor"
        Me.cor.FieldName = "cor"
        Me.cor.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_3
        Me.cor.Name = "cor"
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
        'LayoutViewCard2
        '
        Me.LayoutViewCard2.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard2.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard2.GroupBordersVisible = False
        Me.LayoutViewCard2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_2})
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
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(492, 76)
        Me.grdControlProdutos.MainView = Me.layViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(488, 240)
        Me.grdControlProdutos.TabIndex = 34
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.layViewProdutos})
        '
        'layViewProdutos
        '
        Me.layViewProdutos.CardHorzInterval = 0
        Me.layViewProdutos.CardMinSize = New System.Drawing.Size(108, 60)
        Me.layViewProdutos.CardVertInterval = 0
        Me.layViewProdutos.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.Código, Me.Descrição, Me.corproduto})
        Me.layViewProdutos.GridControl = Me.grdControlProdutos
        Me.layViewProdutos.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1, Me.layoutViewField_LayoutViewColumn1_4})
        Me.layViewProdutos.Name = "layViewProdutos"
        Me.layViewProdutos.OptionsBehavior.AllowRuntimeCustomization = False
        Me.layViewProdutos.OptionsCustomization.AllowFilter = False
        Me.layViewProdutos.OptionsCustomization.AllowSort = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupCardCaptions = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupCardIndents = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupCards = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupFields = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupHiddenItems = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupLayout = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupLayoutTreeView = False
        Me.layViewProdutos.OptionsCustomization.ShowGroupView = False
        Me.layViewProdutos.OptionsCustomization.ShowResetShrinkButtons = False
        Me.layViewProdutos.OptionsCustomization.ShowSaveLoadLayoutButtons = False
        Me.layViewProdutos.OptionsHeaderPanel.ShowCustomizeButton = False
        Me.layViewProdutos.OptionsItemText.TextToControlDistance = 0
        Me.layViewProdutos.OptionsView.ShowCardCaption = False
        Me.layViewProdutos.OptionsView.ShowCardExpandButton = False
        Me.layViewProdutos.OptionsView.ShowCardLines = False
        Me.layViewProdutos.OptionsView.ShowHeaderPanel = False
        Me.layViewProdutos.TemplateCard = Me.LayoutViewCard1
        '
        'Código
        '
        Me.Código.Caption = "Código"
        Me.Código.FieldName = "Código"
        Me.Código.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.Código.Name = "Código"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(246, 60)
        Me.layoutViewField_LayoutViewColumn1.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(0, 20)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 5
        '
        'Descrição
        '
        Me.Descrição.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Descrição.AppearanceCell.Options.UseFont = True
        Me.Descrição.AppearanceCell.Options.UseTextOptions = True
        Me.Descrição.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Descrição.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Descrição.Caption = "Descrição"
        Me.Descrição.FieldName = "Descrição"
        Me.Descrição.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_1
        Me.Descrição.Name = "Descrição"
        Me.Descrição.OptionsColumn.AllowEdit = False
        Me.Descrição.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.Descrição.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_LayoutViewColumn1_1
        '
        Me.layoutViewField_LayoutViewColumn1_1.EditorPreferredWidth = 246
        Me.layoutViewField_LayoutViewColumn1_1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Name = "layoutViewField_LayoutViewColumn1_1"
        Me.layoutViewField_LayoutViewColumn1_1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.Size = New System.Drawing.Size(246, 40)
        Me.layoutViewField_LayoutViewColumn1_1.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_LayoutViewColumn1_1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_1.TextVisible = False
        '
        'corproduto
        '
        Me.corproduto.Caption = "corproduto"
        Me.corproduto.FieldName = "corproduto"
        Me.corproduto.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_4
        Me.corproduto.Name = "corproduto"
        '
        'layoutViewField_LayoutViewColumn1_4
        '
        Me.layoutViewField_LayoutViewColumn1_4.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_4.Location = New System.Drawing.Point(0, 20)
        Me.layoutViewField_LayoutViewColumn1_4.Name = "layoutViewField_LayoutViewColumn1_4"
        Me.layoutViewField_LayoutViewColumn1_4.Size = New System.Drawing.Size(246, 20)
        Me.layoutViewField_LayoutViewColumn1_4.TextSize = New System.Drawing.Size(50, 20)
        Me.layoutViewField_LayoutViewColumn1_4.TextToControlDistance = 0
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn1_1})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'panlogo
        '
        Me.panlogo.AllowTouchScroll = True
        Me.panlogo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.panlogo.Appearance.Options.UseBackColor = True
        Me.panlogo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panlogo.Controls.Add(Me.txtstatusSat)
        Me.panlogo.Controls.Add(Me.grdControlCartao)
        Me.panlogo.Controls.Add(Me.pctLogo)
        Me.panlogo.Location = New System.Drawing.Point(492, 490)
        Me.panlogo.MaximumSize = New System.Drawing.Size(0, 100)
        Me.panlogo.Name = "panlogo"
        Me.panlogo.ScrollBarSmallChange = 10
        Me.panlogo.Size = New System.Drawing.Size(530, 65)
        Me.panlogo.TabIndex = 31
        Me.panlogo.Visible = False
        '
        'txtstatusSat
        '
        Me.txtstatusSat.BackColor = System.Drawing.Color.Maroon
        Me.txtstatusSat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtstatusSat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstatusSat.ForeColor = System.Drawing.Color.White
        Me.txtstatusSat.Location = New System.Drawing.Point(0, 0)
        Me.txtstatusSat.Multiline = True
        Me.txtstatusSat.Name = "txtstatusSat"
        Me.txtstatusSat.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtstatusSat.Size = New System.Drawing.Size(530, 65)
        Me.txtstatusSat.TabIndex = 112
        Me.txtstatusSat.Visible = False
        '
        'grdControlCartao
        '
        Me.grdControlCartao.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grdControlCartao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlCartao.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.grdControlCartao.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grdControlCartao.Location = New System.Drawing.Point(0, 0)
        Me.grdControlCartao.LookAndFeel.SkinName = "Glass Oceans"
        Me.grdControlCartao.LookAndFeel.UseDefaultLookAndFeel = False
        Me.grdControlCartao.MainView = Me.lytViewCartao
        Me.grdControlCartao.MenuManager = Me.RibbonControl1
        Me.grdControlCartao.Name = "grdControlCartao"
        Me.grdControlCartao.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit3, Me.RepositoryItemButtonEdit4})
        Me.grdControlCartao.Size = New System.Drawing.Size(530, 65)
        Me.grdControlCartao.TabIndex = 111
        Me.grdControlCartao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.lytViewCartao})
        Me.grdControlCartao.Visible = False
        '
        'lytViewCartao
        '
        Me.lytViewCartao.Appearance.Card.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.Card.Options.UseBackColor = True
        Me.lytViewCartao.Appearance.CardCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewCartao.Appearance.CardCaption.Options.UseFont = True
        Me.lytViewCartao.Appearance.FieldCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lytViewCartao.Appearance.FieldCaption.Options.UseFont = True
        Me.lytViewCartao.Appearance.FieldValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lytViewCartao.Appearance.FieldValue.Options.UseFont = True
        Me.lytViewCartao.Appearance.HeaderPanel.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.lytViewCartao.Appearance.ViewBackground.BackColor = System.Drawing.Color.Transparent
        Me.lytViewCartao.Appearance.ViewBackground.Options.UseBackColor = True
        Me.lytViewCartao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lytViewCartao.CardHorzInterval = 0
        Me.lytViewCartao.CardMinSize = New System.Drawing.Size(217, 70)
        Me.lytViewCartao.CardVertInterval = 1
        Me.lytViewCartao.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.cartao, Me.LayoutViewColumn2, Me.fechado})
        Me.lytViewCartao.GridControl = Me.grdControlCartao
        Me.lytViewCartao.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutViewField2, Me.layoutViewField_LayoutViewColumn1_5})
        Me.lytViewCartao.Name = "lytViewCartao"
        Me.lytViewCartao.OptionsBehavior.AllowRuntimeCustomization = False
        Me.lytViewCartao.OptionsItemText.TextToControlDistance = 0
        Me.lytViewCartao.OptionsView.ShowCardCaption = False
        Me.lytViewCartao.OptionsView.ShowCardExpandButton = False
        Me.lytViewCartao.OptionsView.ShowCardLines = False
        Me.lytViewCartao.OptionsView.ShowHeaderPanel = False
        Me.lytViewCartao.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiColumn
        Me.lytViewCartao.PaintStyleName = "Skin"
        Me.lytViewCartao.TemplateCard = Me.LayoutViewCard3
        '
        'cartao
        '
        Me.cartao.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cartao.AppearanceCell.Options.UseFont = True
        Me.cartao.AppearanceCell.Options.UseTextOptions = True
        Me.cartao.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cartao.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.cartao.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cartao.AppearanceHeader.Options.UseFont = True
        Me.cartao.Caption = "cartao"
        Me.cartao.FieldName = "cartao"
        Me.cartao.LayoutViewField = Me.LayoutViewField1
        Me.cartao.Name = "cartao"
        Me.cartao.OptionsColumn.AllowEdit = False
        Me.cartao.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.cartao.OptionsFilter.AllowFilter = False
        '
        'LayoutViewField1
        '
        Me.LayoutViewField1.EditorPreferredWidth = 217
        Me.LayoutViewField1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutViewField1.Name = "LayoutViewField1"
        Me.LayoutViewField1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewField1.Size = New System.Drawing.Size(217, 20)
        Me.LayoutViewField1.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutViewField1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutViewField1.TextToControlDistance = 0
        Me.LayoutViewField1.TextVisible = False
        '
        'LayoutViewColumn2
        '
        Me.LayoutViewColumn2.Caption = "cor"
        Me.LayoutViewColumn2.FieldName = "cor"
        Me.LayoutViewColumn2.LayoutViewField = Me.LayoutViewField2
        Me.LayoutViewColumn2.Name = "LayoutViewColumn2"
        '
        'LayoutViewField2
        '
        Me.LayoutViewField2.EditorPreferredWidth = 10
        Me.LayoutViewField2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutViewField2.Name = "LayoutViewField2"
        Me.LayoutViewField2.Size = New System.Drawing.Size(217, 70)
        Me.LayoutViewField2.TextSize = New System.Drawing.Size(51, 20)
        Me.LayoutViewField2.TextToControlDistance = 0
        '
        'fechado
        '
        Me.fechado.Caption = "fechado"
        Me.fechado.FieldName = "fechado"
        Me.fechado.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_5
        Me.fechado.Name = "fechado"
        '
        'layoutViewField_LayoutViewColumn1_5
        '
        Me.layoutViewField_LayoutViewColumn1_5.EditorPreferredWidth = 213
        Me.layoutViewField_LayoutViewColumn1_5.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1_5.Name = "layoutViewField_LayoutViewColumn1_5"
        Me.layoutViewField_LayoutViewColumn1_5.Size = New System.Drawing.Size(217, 70)
        Me.layoutViewField_LayoutViewColumn1_5.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_5.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_5.TextVisible = False
        '
        'LayoutViewCard3
        '
        Me.LayoutViewCard3.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard3.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard3.GroupBordersVisible = False
        Me.LayoutViewCard3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutViewField1})
        Me.LayoutViewCard3.Name = "layoutViewTemplateCard"
        Me.LayoutViewCard3.OptionsItemText.TextToControlDistance = 0
        Me.LayoutViewCard3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutViewCard3.Text = "TemplateCard"
        '
        'RepositoryItemButtonEdit3
        '
        Me.RepositoryItemButtonEdit3.AutoHeight = False
        Me.RepositoryItemButtonEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit3.LookAndFeel.SkinName = "Coffee"
        Me.RepositoryItemButtonEdit3.Name = "RepositoryItemButtonEdit3"
        '
        'RepositoryItemButtonEdit4
        '
        Me.RepositoryItemButtonEdit4.AutoHeight = False
        Me.RepositoryItemButtonEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit4.LookAndFeel.SkinName = "McSkin"
        Me.RepositoryItemButtonEdit4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemButtonEdit4.Name = "RepositoryItemButtonEdit4"
        '
        'pctLogo
        '
        Me.pctLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pctLogo.EditValue = My.Resources.Resources.logogwtexto1
        Me.pctLogo.Location = New System.Drawing.Point(0, 0)
        Me.pctLogo.MenuManager = Me.RibbonControl1
        Me.pctLogo.Name = "pctLogo"
        Me.pctLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pctLogo.Properties.Appearance.Options.UseBackColor = True
        Me.pctLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pctLogo.Properties.ShowMenu = False
        Me.pctLogo.Properties.ShowScrollBars = True
        Me.pctLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.pctLogo.Size = New System.Drawing.Size(530, 65)
        Me.pctLogo.TabIndex = 0
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Image = My.Resources.Resources.fundo
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseImage = True
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.None
        Me.LayoutControlGroup2.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.None
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.ShowInCustomizationForm = False
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1024, 557)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.Panel8
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(490, 244)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.Panel3
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(982, 74)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(42, 244)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Panel9
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 318)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(490, 239)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.Panel1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(982, 318)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(42, 170)
    End Sub

End Class
