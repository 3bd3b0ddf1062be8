Partial Class frm_gerador_codigo_barras
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerador_codigo_barras))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravarFavoritos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNomeFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.cboImpressora = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSelecionaModeloEtiqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSelecioneModeloCodigoBarras = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkExibirDescricao = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExibirCodigo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkExibirValor = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.optdebito = New System.Windows.Forms.RadioButton()
        Me.optcredito = New System.Windows.Forms.RadioButton()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.optdatalancamento = New System.Windows.Forms.RadioButton()
        Me.optdatacompensacao = New System.Windows.Forms.RadioButton()
        Me.optdatavencimento = New System.Windows.Forms.RadioButton()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.opttodas = New System.Windows.Forms.RadioButton()
        Me.optexcluidas = New System.Windows.Forms.RadioButton()
        Me.optpendente = New System.Windows.Forms.RadioButton()
        Me.optcompensada = New System.Windows.Forms.RadioButton()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.lcGeradorCodigoBarra = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLimpaGrid = New DevExpress.XtraEditors.SimpleButton()
        Me.cboOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlProdutosCodigoBarras = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCodigoBarras = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgGeradorCodigoBarra = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaProdutosCodigoBarras = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgCodigoBarra = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnGravaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNomeDoFavorito = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtNomeFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImpressora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSelecionaModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSelecioneModeloCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExibirDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExibirCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExibirValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGeradorCodigoBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcGeradorCodigoBarra.SuspendLayout()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGeradorCodigoBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCodigoBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnImprimir, Me.btnVoltar, Me.BarStaticItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 2
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 3
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 4
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 5
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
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
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "Favoritos"
        Me.NavBarGroup6.GroupClientHeight = 259
        Me.NavBarGroup6.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup6.LargeImage = CType(resources.GetObject("NavBarGroup6.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup6.Name = "NavBarGroup6"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup5
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup2, Me.NavBarGroup3, Me.NavBarGroup4, Me.NavBarGroup5})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 115)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 545
        Me.NavBarControl1.OptionsNavPane.ShowGroupImageInHeader = True
        Me.NavBarControl1.OptionsNavPane.ShowOverflowButton = False
        Me.NavBarControl1.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(545, 475)
        Me.NavBarControl1.TabIndex = 12
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "Filtro"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup5.Expanded = True
        Me.NavBarGroup5.GroupClientHeight = 161
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.LargeImage = CType(resources.GetObject("NavBarGroup5.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LayoutControl1)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(545, 391)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnGravarFavoritos)
        Me.LayoutControl1.Controls.Add(Me.txtNomeFavorito)
        Me.LayoutControl1.Controls.Add(Me.cboImpressora)
        Me.LayoutControl1.Controls.Add(Me.cboSelecionaModeloEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.cboSelecioneModeloCodigoBarras)
        Me.LayoutControl1.Controls.Add(Me.chkExibirDescricao)
        Me.LayoutControl1.Controls.Add(Me.chkExibirCodigo)
        Me.LayoutControl1.Controls.Add(Me.chkExibirValor)
        Me.LayoutControl1.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(490, 345, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(545, 391)
        Me.LayoutControl1.TabIndex = 7
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnGravarFavoritos
        '
        Me.btnGravarFavoritos.Image = CType(resources.GetObject("btnGravarFavoritos.Image"), System.Drawing.Image)
        Me.btnGravarFavoritos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarFavoritos.Location = New System.Drawing.Point(508, 46)
        Me.btnGravarFavoritos.Name = "btnGravarFavoritos"
        Me.btnGravarFavoritos.Size = New System.Drawing.Size(32, 20)
        Me.btnGravarFavoritos.StyleController = Me.LayoutControl1
        Me.btnGravarFavoritos.TabIndex = 12
        '
        'txtNomeFavorito
        '
        Me.txtNomeFavorito.Location = New System.Drawing.Point(236, 46)
        Me.txtNomeFavorito.MenuManager = Me.RibbonControl1
        Me.txtNomeFavorito.Name = "txtNomeFavorito"
        Me.txtNomeFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeFavorito.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeFavorito.Size = New System.Drawing.Size(268, 20)
        Me.txtNomeFavorito.StyleController = Me.LayoutControl1
        Me.txtNomeFavorito.TabIndex = 11
        '
        'cboImpressora
        '
        Me.cboImpressora.Location = New System.Drawing.Point(5, 126)
        Me.cboImpressora.MenuManager = Me.RibbonControl1
        Me.cboImpressora.Name = "cboImpressora"
        Me.cboImpressora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboImpressora.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboImpressora.Size = New System.Drawing.Size(221, 20)
        Me.cboImpressora.StyleController = Me.LayoutControl1
        Me.cboImpressora.TabIndex = 10
        '
        'cboSelecionaModeloEtiqueta
        '
        Me.cboSelecionaModeloEtiqueta.Location = New System.Drawing.Point(5, 46)
        Me.cboSelecionaModeloEtiqueta.MenuManager = Me.RibbonControl1
        Me.cboSelecionaModeloEtiqueta.Name = "cboSelecionaModeloEtiqueta"
        Me.cboSelecionaModeloEtiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSelecionaModeloEtiqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSelecionaModeloEtiqueta.Size = New System.Drawing.Size(221, 20)
        Me.cboSelecionaModeloEtiqueta.StyleController = Me.LayoutControl1
        Me.cboSelecionaModeloEtiqueta.TabIndex = 5
        '
        'cboSelecioneModeloCodigoBarras
        '
        Me.cboSelecioneModeloCodigoBarras.Location = New System.Drawing.Point(5, 86)
        Me.cboSelecioneModeloCodigoBarras.MenuManager = Me.RibbonControl1
        Me.cboSelecioneModeloCodigoBarras.Name = "cboSelecioneModeloCodigoBarras"
        Me.cboSelecioneModeloCodigoBarras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSelecioneModeloCodigoBarras.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSelecioneModeloCodigoBarras.Size = New System.Drawing.Size(221, 20)
        Me.cboSelecioneModeloCodigoBarras.StyleController = Me.LayoutControl1
        Me.cboSelecioneModeloCodigoBarras.TabIndex = 6
        '
        'chkExibirDescricao
        '
        Me.chkExibirDescricao.Location = New System.Drawing.Point(5, 173)
        Me.chkExibirDescricao.MenuManager = Me.RibbonControl1
        Me.chkExibirDescricao.Name = "chkExibirDescricao"
        Me.chkExibirDescricao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibirDescricao.Properties.Appearance.Options.UseFont = True
        Me.chkExibirDescricao.Properties.Caption = "Exibir Descrição"
        Me.chkExibirDescricao.Size = New System.Drawing.Size(119, 19)
        Me.chkExibirDescricao.StyleController = Me.LayoutControl1
        Me.chkExibirDescricao.TabIndex = 2
        '
        'chkExibirCodigo
        '
        Me.chkExibirCodigo.Location = New System.Drawing.Point(5, 150)
        Me.chkExibirCodigo.MenuManager = Me.RibbonControl1
        Me.chkExibirCodigo.Name = "chkExibirCodigo"
        Me.chkExibirCodigo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibirCodigo.Properties.Appearance.Options.UseFont = True
        Me.chkExibirCodigo.Properties.Caption = "Exibir Código"
        Me.chkExibirCodigo.Size = New System.Drawing.Size(221, 19)
        Me.chkExibirCodigo.StyleController = Me.LayoutControl1
        Me.chkExibirCodigo.TabIndex = 0
        '
        'chkExibirValor
        '
        Me.chkExibirValor.Location = New System.Drawing.Point(128, 173)
        Me.chkExibirValor.MenuManager = Me.RibbonControl1
        Me.chkExibirValor.Name = "chkExibirValor"
        Me.chkExibirValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExibirValor.Properties.Appearance.Options.UseFont = True
        Me.chkExibirValor.Properties.Caption = "Exibir Valor"
        Me.chkExibirValor.Size = New System.Drawing.Size(98, 19)
        Me.chkExibirValor.StyleController = Me.LayoutControl1
        Me.chkExibirValor.TabIndex = 1
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Location = New System.Drawing.Point(236, 70)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.RepositoryItemButtonEdit2})
        Me.grdControlFavoritos.Size = New System.Drawing.Size(304, 316)
        Me.grdControlFavoritos.TabIndex = 4
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        Me.grdViewFavoritos.OptionsView.ShowGroupPanel = False
        Me.grdViewFavoritos.PaintStyleName = "Flat"
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemButtonEdit2
        '
        Me.RepositoryItemButtonEdit2.AutoHeight = False
        Me.RepositoryItemButtonEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit2.Name = "RepositoryItemButtonEdit2"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(545, 391)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup4.CustomizationFormText = "Parâmetros"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.LayoutControlItem13})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(231, 391)
        Me.LayoutControlGroup4.Text = "Parâmetros"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cboSelecioneModeloCodigoBarras
        Me.LayoutControlItem10.CustomizationFormText = "Selecione o modelo código de barras"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(225, 40)
        Me.LayoutControlItem10.Text = "Selecione o modelo código de barras"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cboSelecionaModeloEtiqueta
        Me.LayoutControlItem11.CustomizationFormText = "Selecione o modelo código de barras"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(225, 40)
        Me.LayoutControlItem11.Text = "Selecione o modelo de etiqueta"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkExibirValor
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(123, 143)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(102, 217)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.chkExibirCodigo
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(225, 23)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.chkExibirDescricao
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 143)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(123, 217)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cboImpressora
        Me.LayoutControlItem13.CustomizationFormText = "Selecione a impressora"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 40)
        Me.LayoutControlItem13.Text = "Selecione a impressora"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.CaptionImage = CType(resources.GetObject("LayoutControlGroup1.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup1.CustomizationFormText = "Favoritos"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem16})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(314, 391)
        Me.LayoutControlGroup1.Text = "Favoritos"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.txtNomeFavorito
        Me.LayoutControlItem17.CustomizationFormText = "Nome Favorito"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(272, 40)
        Me.LayoutControlItem17.Text = "Nome Favorito"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.btnGravarFavoritos
        Me.LayoutControlItem18.CustomizationFormText = " "
        Me.LayoutControlItem18.Location = New System.Drawing.Point(272, 0)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = " "
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(206, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.grdControlFavoritos
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(308, 320)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.optdebito)
        Me.NavBarGroupControlContainer3.Controls.Add(Me.optcredito)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(233, 53)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'optdebito
        '
        Me.optdebito.AutoSize = True
        Me.optdebito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdebito.Location = New System.Drawing.Point(8, 26)
        Me.optdebito.Name = "optdebito"
        Me.optdebito.Size = New System.Drawing.Size(110, 17)
        Me.optdebito.TabIndex = 4
        Me.optdebito.Text = "Débito(Saídas)"
        Me.optdebito.UseVisualStyleBackColor = True
        '
        'optcredito
        '
        Me.optcredito.AutoSize = True
        Me.optcredito.Checked = True
        Me.optcredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optcredito.Location = New System.Drawing.Point(8, 3)
        Me.optcredito.Name = "optcredito"
        Me.optcredito.Size = New System.Drawing.Size(123, 17)
        Me.optcredito.TabIndex = 3
        Me.optcredito.TabStop = True
        Me.optcredito.Text = "Crédito(Entradas)"
        Me.optcredito.UseVisualStyleBackColor = True
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.optdatalancamento)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.optdatacompensacao)
        Me.NavBarGroupControlContainer2.Controls.Add(Me.optdatavencimento)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(233, 75)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'optdatalancamento
        '
        Me.optdatalancamento.AutoSize = True
        Me.optdatalancamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdatalancamento.Location = New System.Drawing.Point(8, 49)
        Me.optdatalancamento.Name = "optdatalancamento"
        Me.optdatalancamento.Size = New System.Drawing.Size(160, 17)
        Me.optdatalancamento.TabIndex = 2
        Me.optdatalancamento.Text = "Emissão (Competência )"
        Me.optdatalancamento.UseVisualStyleBackColor = True
        '
        'optdatacompensacao
        '
        Me.optdatacompensacao.AutoSize = True
        Me.optdatacompensacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdatacompensacao.Location = New System.Drawing.Point(8, 3)
        Me.optdatacompensacao.Name = "optdatacompensacao"
        Me.optdatacompensacao.Size = New System.Drawing.Size(104, 17)
        Me.optdatacompensacao.TabIndex = 1
        Me.optdatacompensacao.Text = "Compensação"
        Me.optdatacompensacao.UseVisualStyleBackColor = True
        '
        'optdatavencimento
        '
        Me.optdatavencimento.AutoSize = True
        Me.optdatavencimento.Checked = True
        Me.optdatavencimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optdatavencimento.Location = New System.Drawing.Point(8, 26)
        Me.optdatavencimento.Name = "optdatavencimento"
        Me.optdatavencimento.Size = New System.Drawing.Size(134, 17)
        Me.optdatavencimento.TabIndex = 0
        Me.optdatavencimento.TabStop = True
        Me.optdatavencimento.Text = "Vencimento (Caixa)"
        Me.optdatavencimento.UseVisualStyleBackColor = True
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Controls.Add(Me.opttodas)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.optexcluidas)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.optpendente)
        Me.NavBarGroupControlContainer5.Controls.Add(Me.optcompensada)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(233, 51)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'opttodas
        '
        Me.opttodas.AutoSize = True
        Me.opttodas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opttodas.Location = New System.Drawing.Point(117, 26)
        Me.opttodas.Name = "opttodas"
        Me.opttodas.Size = New System.Drawing.Size(60, 17)
        Me.opttodas.TabIndex = 8
        Me.opttodas.Text = "Todas"
        Me.opttodas.UseVisualStyleBackColor = True
        '
        'optexcluidas
        '
        Me.optexcluidas.AutoSize = True
        Me.optexcluidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optexcluidas.Location = New System.Drawing.Point(8, 26)
        Me.optexcluidas.Name = "optexcluidas"
        Me.optexcluidas.Size = New System.Drawing.Size(81, 17)
        Me.optexcluidas.TabIndex = 7
        Me.optexcluidas.Text = "Excluídas"
        Me.optexcluidas.UseVisualStyleBackColor = True
        '
        'optpendente
        '
        Me.optpendente.AutoSize = True
        Me.optpendente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optpendente.Location = New System.Drawing.Point(117, 3)
        Me.optpendente.Name = "optpendente"
        Me.optpendente.Size = New System.Drawing.Size(85, 17)
        Me.optpendente.TabIndex = 6
        Me.optpendente.Text = "Pendentes"
        Me.optpendente.UseVisualStyleBackColor = True
        '
        'optcompensada
        '
        Me.optcompensada.AutoSize = True
        Me.optcompensada.Checked = True
        Me.optcompensada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optcompensada.Location = New System.Drawing.Point(8, 3)
        Me.optcompensada.Name = "optcompensada"
        Me.optcompensada.Size = New System.Drawing.Size(103, 17)
        Me.optcompensada.TabIndex = 5
        Me.optcompensada.TabStop = True
        Me.optcompensada.Text = "Compensadas"
        Me.optcompensada.UseVisualStyleBackColor = True
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Data Base"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.GroupClientHeight = 82
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.LargeImage = CType(resources.GetObject("NavBarGroup2.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.Visible = False
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Setor Financeiro"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup3.GroupClientHeight = 60
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = CType(resources.GetObject("NavBarGroup3.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup3.Name = "NavBarGroup3"
        Me.NavBarGroup3.Visible = False
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "Situação da Conta"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer5
        Me.NavBarGroup4.GroupClientHeight = 58
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.LargeImage = CType(resources.GetObject("NavBarGroup4.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup4.Name = "NavBarGroup4"
        Me.NavBarGroup4.Visible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlFavoritos
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(255, 320)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisa.Appearance.Options.UseFont = True
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisa.Location = New System.Drawing.Point(390, 46)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(32, 20)
        Me.btnPesquisa.StyleController = Me.lcGeradorCodigoBarra
        Me.btnPesquisa.TabIndex = 6
        '
        'lcGeradorCodigoBarra
        '
        Me.lcGeradorCodigoBarra.Controls.Add(Me.btnLimpaGrid)
        Me.lcGeradorCodigoBarra.Controls.Add(Me.btnPesquisa)
        Me.lcGeradorCodigoBarra.Controls.Add(Me.cboOpcaoProcura)
        Me.lcGeradorCodigoBarra.Controls.Add(Me.txtCriterio)
        Me.lcGeradorCodigoBarra.Controls.Add(Me.grdControlProdutosCodigoBarras)
        Me.lcGeradorCodigoBarra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcGeradorCodigoBarra.Location = New System.Drawing.Point(545, 115)
        Me.lcGeradorCodigoBarra.Name = "lcGeradorCodigoBarra"
        Me.lcGeradorCodigoBarra.Root = Me.lcgGeradorCodigoBarra
        Me.lcGeradorCodigoBarra.Size = New System.Drawing.Size(463, 475)
        Me.lcGeradorCodigoBarra.TabIndex = 15
        Me.lcGeradorCodigoBarra.Text = "LayoutControl1"
        '
        'btnLimpaGrid
        '
        Me.btnLimpaGrid.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnLimpaGrid.Appearance.Options.UseFont = True
        Me.btnLimpaGrid.Image = CType(resources.GetObject("btnLimpaGrid.Image"), System.Drawing.Image)
        Me.btnLimpaGrid.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnLimpaGrid.Location = New System.Drawing.Point(426, 46)
        Me.btnLimpaGrid.Name = "btnLimpaGrid"
        Me.btnLimpaGrid.Size = New System.Drawing.Size(32, 20)
        Me.btnLimpaGrid.StyleController = Me.lcGeradorCodigoBarra
        Me.btnLimpaGrid.TabIndex = 7
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(5, 46)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(166, 20)
        Me.cboOpcaoProcura.StyleController = Me.lcGeradorCodigoBarra
        Me.cboOpcaoProcura.TabIndex = 4
        '
        'txtCriterio
        '
        Me.txtCriterio.EnterMoveNextControl = True
        Me.txtCriterio.Location = New System.Drawing.Point(175, 46)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCriterio.Size = New System.Drawing.Size(211, 20)
        Me.txtCriterio.StyleController = Me.lcGeradorCodigoBarra
        Me.txtCriterio.TabIndex = 5
        '
        'grdControlProdutosCodigoBarras
        '
        Me.grdControlProdutosCodigoBarras.Location = New System.Drawing.Point(2, 73)
        Me.grdControlProdutosCodigoBarras.MainView = Me.grdViewProdutosCodigoBarras
        Me.grdControlProdutosCodigoBarras.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCodigoBarras.Name = "grdControlProdutosCodigoBarras"
        Me.grdControlProdutosCodigoBarras.Size = New System.Drawing.Size(459, 400)
        Me.grdControlProdutosCodigoBarras.TabIndex = 3
        Me.grdControlProdutosCodigoBarras.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCodigoBarras})
        '
        'grdViewProdutosCodigoBarras
        '
        Me.grdViewProdutosCodigoBarras.GridControl = Me.grdControlProdutosCodigoBarras
        Me.grdViewProdutosCodigoBarras.Name = "grdViewProdutosCodigoBarras"
        Me.grdViewProdutosCodigoBarras.OptionsView.ShowGroupPanel = False
        '
        'lcgGeradorCodigoBarra
        '
        Me.lcgGeradorCodigoBarra.CustomizationFormText = "lcgGeradorCodigoBarra"
        Me.lcgGeradorCodigoBarra.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgGeradorCodigoBarra.GroupBordersVisible = False
        Me.lcgGeradorCodigoBarra.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaProdutosCodigoBarras, Me.lcgCodigoBarra})
        Me.lcgGeradorCodigoBarra.Location = New System.Drawing.Point(0, 0)
        Me.lcgGeradorCodigoBarra.Name = "lcgGeradorCodigoBarra"
        Me.lcgGeradorCodigoBarra.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgGeradorCodigoBarra.Size = New System.Drawing.Size(463, 475)
        Me.lcgGeradorCodigoBarra.Text = "lcgGeradorCodigoBarra"
        Me.lcgGeradorCodigoBarra.TextVisible = False
        '
        'lciListaProdutosCodigoBarras
        '
        Me.lciListaProdutosCodigoBarras.Control = Me.grdControlProdutosCodigoBarras
        Me.lciListaProdutosCodigoBarras.CustomizationFormText = "lciListaProdutosCodigoBarras"
        Me.lciListaProdutosCodigoBarras.Location = New System.Drawing.Point(0, 71)
        Me.lciListaProdutosCodigoBarras.Name = "lciListaProdutosCodigoBarras"
        Me.lciListaProdutosCodigoBarras.Size = New System.Drawing.Size(463, 404)
        Me.lciListaProdutosCodigoBarras.Text = "lciListaProdutosCodigoBarras"
        Me.lciListaProdutosCodigoBarras.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaProdutosCodigoBarras.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaProdutosCodigoBarras.TextToControlDistance = 0
        Me.lciListaProdutosCodigoBarras.TextVisible = False
        '
        'lcgCodigoBarra
        '
        Me.lcgCodigoBarra.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCodigoBarra.AppearanceGroup.Options.UseFont = True
        Me.lcgCodigoBarra.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgCodigoBarra.AppearanceItemCaption.Options.UseFont = True
        Me.lcgCodigoBarra.CaptionImage = CType(resources.GetObject("lcgCodigoBarra.CaptionImage"), System.Drawing.Image)
        Me.lcgCodigoBarra.CustomizationFormText = "Código de Barras"
        Me.lcgCodigoBarra.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.lcgCodigoBarra.Location = New System.Drawing.Point(0, 0)
        Me.lcgCodigoBarra.Name = "lcgCodigoBarra"
        Me.lcgCodigoBarra.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCodigoBarra.Size = New System.Drawing.Size(463, 71)
        Me.lcgCodigoBarra.Text = "Código de Barras"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem3.CustomizationFormText = "Opção Procura"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(170, 40)
        Me.LayoutControlItem3.Text = "Opção Procura"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtCriterio
        Me.LayoutControlItem2.CustomizationFormText = "Critério"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(170, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(215, 40)
        Me.LayoutControlItem2.Text = "Critério"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnPesquisa
        Me.LayoutControlItem4.CustomizationFormText = " "
        Me.LayoutControlItem4.Location = New System.Drawing.Point(385, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = " "
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnLimpaGrid
        Me.LayoutControlItem5.CustomizationFormText = " "
        Me.LayoutControlItem5.Location = New System.Drawing.Point(421, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(36, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = " "
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'btnGravaFavorito
        '
        Me.btnGravaFavorito.Image = CType(resources.GetObject("btnGravaFavorito.Image"), System.Drawing.Image)
        Me.btnGravaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnGravaFavorito.Location = New System.Drawing.Point(202, 27)
        Me.btnGravaFavorito.Name = "btnGravaFavorito"
        Me.btnGravaFavorito.Size = New System.Drawing.Size(28, 24)
        Me.btnGravaFavorito.TabIndex = 9
        '
        'lblNomeDoFavorito
        '
        Me.lblNomeDoFavorito.Location = New System.Drawing.Point(8, 12)
        Me.lblNomeDoFavorito.Name = "lblNomeDoFavorito"
        Me.lblNomeDoFavorito.Size = New System.Drawing.Size(85, 13)
        Me.lblNomeDoFavorito.TabIndex = 1
        Me.lblNomeDoFavorito.Text = "Nome do Favorito"
        '
        'frm_gerador_codigo_barras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.lcGeradorCodigoBarra)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_gerador_codigo_barras"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerador de Código de Barras"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtNomeFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImpressora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSelecionaModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSelecioneModeloCodigoBarras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExibirDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExibirCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExibirValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.PerformLayout()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.PerformLayout()
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.PerformLayout()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGeradorCodigoBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcGeradorCodigoBarra.ResumeLayout(False)
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgGeradorCodigoBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaProdutosCodigoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCodigoBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
