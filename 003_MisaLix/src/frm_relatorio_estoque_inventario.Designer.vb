<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_estoque_inventario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_estoque_inventario))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCampos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgGerar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgCampos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbSituacaoInventario = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.rdgUnidade = New DevExpress.XtraEditors.RadioGroup()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlParametroOpcao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewParametroOpcao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpinicial = New DevExpress.XtraEditors.DateEdit()
        Me.dtpfinal = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciUnidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcitxtTitulo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcibtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlInventarios = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInventarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bsiImprimir = New DevExpress.XtraBars.BarSubItem()
        Me.btnImprimirLista = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbSituacaoInventario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdgUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlParametroOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewParametroOpcao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpinicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcibtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlInventarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInventarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnCampos, Me.btnVoltar, Me.BarStaticItem1, Me.bsiImprimir, Me.btnImprimirLista})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Below
        '
        'btnGerar
        '
        Me.btnGerar.Caption = "Gerar (F5)"
        Me.btnGerar.Glyph = CType(resources.GetObject("btnGerar.Glyph"), System.Drawing.Image)
        Me.btnGerar.Id = 1
        Me.btnGerar.LargeGlyph = CType(resources.GetObject("btnGerar.LargeGlyph"), System.Drawing.Image)
        Me.btnGerar.Name = "btnGerar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 2
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 3
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 4
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnCampos
        '
        Me.btnCampos.Caption = "Campos"
        Me.btnCampos.Glyph = CType(resources.GetObject("btnCampos.Glyph"), System.Drawing.Image)
        Me.btnCampos.Id = 5
        Me.btnCampos.LargeGlyph = CType(resources.GetObject("btnCampos.LargeGlyph"), System.Drawing.Image)
        Me.btnCampos.Name = "btnCampos"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgGerar, Me.rpgImprimir, Me.rpgExpandir, Me.rpgContrair, Me.rpgCampos, Me.rpgVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpgGerar
        '
        Me.rpgGerar.AllowTextClipping = False
        Me.rpgGerar.ItemLinks.Add(Me.btnGerar)
        Me.rpgGerar.Name = "rpgGerar"
        Me.rpgGerar.ShowCaptionButton = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.bsiImprimir)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        '
        'rpgExpandir
        '
        Me.rpgExpandir.AllowTextClipping = False
        Me.rpgExpandir.ItemLinks.Add(Me.btnExpandir)
        Me.rpgExpandir.Name = "rpgExpandir"
        Me.rpgExpandir.ShowCaptionButton = False
        '
        'rpgContrair
        '
        Me.rpgContrair.AllowTextClipping = False
        Me.rpgContrair.ItemLinks.Add(Me.btnContrair)
        Me.rpgContrair.Name = "rpgContrair"
        Me.rpgContrair.ShowCaptionButton = False
        '
        'rpgCampos
        '
        Me.rpgCampos.AllowTextClipping = False
        Me.rpgCampos.ItemLinks.Add(Me.btnCampos)
        Me.rpgCampos.Name = "rpgCampos"
        Me.rpgCampos.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 652)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup5
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup5})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 115)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 619
        Me.NavBarControl1.OptionsNavPane.ShowGroupImageInHeader = True
        Me.NavBarControl1.OptionsNavPane.ShowOverflowButton = False
        Me.NavBarControl1.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControl1.OptionsNavPane.ShowSplitter = False
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(619, 537)
        Me.NavBarControl1.TabIndex = 10
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "Filtro"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup5.Expanded = True
        Me.NavBarGroup5.GroupClientHeight = 190
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.LargeImage = CType(resources.GetObject("NavBarGroup5.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Controls.Add(Me.LayoutControl1)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(619, 458)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.cmbSituacaoInventario)
        Me.LayoutControl1.Controls.Add(Me.rdgUnidade)
        Me.LayoutControl1.Controls.Add(Me.btnGravar)
        Me.LayoutControl1.Controls.Add(Me.txtTitulo)
        Me.LayoutControl1.Controls.Add(Me.grdControlParametroOpcao)
        Me.LayoutControl1.Controls.Add(Me.dtpinicial)
        Me.LayoutControl1.Controls.Add(Me.dtpfinal)
        Me.LayoutControl1.Controls.Add(Me.grdControlEmpresa)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(423, 277, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(619, 458)
        Me.LayoutControl1.TabIndex = 8
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbSituacaoInventario
        '
        Me.cmbSituacaoInventario.Location = New System.Drawing.Point(5, 156)
        Me.cmbSituacaoInventario.MenuManager = Me.RibbonControl1
        Me.cmbSituacaoInventario.Name = "cmbSituacaoInventario"
        Me.cmbSituacaoInventario.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSituacaoInventario.Properties.Appearance.Options.UseFont = True
        Me.cmbSituacaoInventario.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSituacaoInventario.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbSituacaoInventario.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSituacaoInventario.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSituacaoInventario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSituacaoInventario.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSituacaoInventario.Size = New System.Drawing.Size(335, 20)
        Me.cmbSituacaoInventario.StyleController = Me.LayoutControl1
        Me.cmbSituacaoInventario.TabIndex = 12
        '
        'rdgUnidade
        '
        Me.rdgUnidade.EditValue = "Compra"
        Me.rdgUnidade.Location = New System.Drawing.Point(5, 86)
        Me.rdgUnidade.MenuManager = Me.RibbonControl1
        Me.rdgUnidade.Name = "rdgUnidade"
        Me.rdgUnidade.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdgUnidade.Properties.Appearance.Options.UseFont = True
        Me.rdgUnidade.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Unidade Compra"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Unidade Venda")})
        Me.rdgUnidade.Size = New System.Drawing.Size(335, 50)
        Me.rdgUnidade.StyleController = Me.LayoutControl1
        Me.rdgUnidade.TabIndex = 11
        '
        'btnGravar
        '
        Me.btnGravar.Image = CType(resources.GetObject("btnGravar.Image"), System.Drawing.Image)
        Me.btnGravar.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravar.Location = New System.Drawing.Point(582, 30)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(32, 20)
        Me.btnGravar.StyleController = Me.LayoutControl1
        Me.btnGravar.TabIndex = 10
        '
        'txtTitulo
        '
        Me.txtTitulo.Location = New System.Drawing.Point(350, 30)
        Me.txtTitulo.MenuManager = Me.RibbonControl1
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTitulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTitulo.Size = New System.Drawing.Size(228, 20)
        Me.txtTitulo.StyleController = Me.LayoutControl1
        Me.txtTitulo.TabIndex = 9
        '
        'grdControlParametroOpcao
        '
        Me.grdControlParametroOpcao.Location = New System.Drawing.Point(347, 57)
        Me.grdControlParametroOpcao.MainView = Me.grdViewParametroOpcao
        Me.grdControlParametroOpcao.MenuManager = Me.RibbonControl1
        Me.grdControlParametroOpcao.Name = "grdControlParametroOpcao"
        Me.grdControlParametroOpcao.Size = New System.Drawing.Size(270, 399)
        Me.grdControlParametroOpcao.TabIndex = 8
        Me.grdControlParametroOpcao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewParametroOpcao})
        '
        'grdViewParametroOpcao
        '
        Me.grdViewParametroOpcao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewParametroOpcao.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewParametroOpcao.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewParametroOpcao.Appearance.Row.Options.UseFont = True
        Me.grdViewParametroOpcao.GridControl = Me.grdControlParametroOpcao
        Me.grdViewParametroOpcao.Name = "grdViewParametroOpcao"
        '
        'dtpinicial
        '
        Me.dtpinicial.EditValue = "99/99/9999"
        Me.dtpinicial.EnterMoveNextControl = True
        Me.dtpinicial.Location = New System.Drawing.Point(5, 46)
        Me.dtpinicial.Name = "dtpinicial"
        Me.dtpinicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpinicial.Properties.Appearance.Options.UseFont = True
        Me.dtpinicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpinicial.Size = New System.Drawing.Size(113, 20)
        Me.dtpinicial.StyleController = Me.LayoutControl1
        Me.dtpinicial.TabIndex = 3
        '
        'dtpfinal
        '
        Me.dtpfinal.EditValue = "99/99/9999"
        Me.dtpfinal.EnterMoveNextControl = True
        Me.dtpfinal.Location = New System.Drawing.Point(122, 46)
        Me.dtpfinal.Name = "dtpfinal"
        Me.dtpfinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfinal.Properties.Appearance.Options.UseFont = True
        Me.dtpfinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpfinal.Size = New System.Drawing.Size(113, 20)
        Me.dtpfinal.StyleController = Me.LayoutControl1
        Me.dtpfinal.TabIndex = 4
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Location = New System.Drawing.Point(2, 199)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Size = New System.Drawing.Size(335, 257)
        Me.grdControlEmpresa.TabIndex = 7
        Me.grdControlEmpresa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresa})
        '
        'grdViewEmpresa
        '
        Me.grdViewEmpresa.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewEmpresa.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewEmpresa.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewEmpresa.Appearance.Row.Options.UseFont = True
        Me.grdViewEmpresa.GridControl = Me.grdControlEmpresa
        Me.grdViewEmpresa.Name = "grdViewEmpresa"
        Me.grdViewEmpresa.OptionsView.ShowGroupPanel = False
        Me.grdViewEmpresa.PaintStyleName = "Flat"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(619, 458)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.grdControlEmpresa
        Me.LayoutControlItem1.CustomizationFormText = "Empresa"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 181)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(339, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(339, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(345, 277)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Empresa"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.grdControlParametroOpcao
        Me.LayoutControlItem3.CustomizationFormText = "Parametro de Opções"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(345, 55)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(274, 403)
        Me.LayoutControlItem3.Text = "Parametro de Opções"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup2.CustomizationFormText = "Período"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.lciUnidade, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(345, 181)
        Me.LayoutControlGroup2.Text = "Período"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.dtpfinal
        Me.LayoutControlItem4.CustomizationFormText = "Data Final"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(117, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(117, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Final"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.dtpinicial
        Me.LayoutControlItem5.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Data Inicial"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(112, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(234, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(105, 40)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciUnidade
        '
        Me.lciUnidade.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciUnidade.AppearanceItemCaption.Options.UseFont = True
        Me.lciUnidade.Control = Me.rdgUnidade
        Me.lciUnidade.CustomizationFormText = "Unidade"
        Me.lciUnidade.Location = New System.Drawing.Point(0, 40)
        Me.lciUnidade.MaxSize = New System.Drawing.Size(339, 70)
        Me.lciUnidade.MinSize = New System.Drawing.Size(339, 70)
        Me.lciUnidade.Name = "lciUnidade"
        Me.lciUnidade.Size = New System.Drawing.Size(339, 70)
        Me.lciUnidade.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnidade.Text = "Unidade"
        Me.lciUnidade.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnidade.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.cmbSituacaoInventario
        Me.LayoutControlItem2.CustomizationFormText = "Situação Inventário"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(339, 40)
        Me.LayoutControlItem2.Text = "Situação Inventário"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Favoritos"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcitxtTitulo, Me.lcibtnGravar})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(345, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(274, 55)
        Me.LayoutControlGroup3.Text = "Favoritos"
        '
        'lcitxtTitulo
        '
        Me.lcitxtTitulo.Control = Me.txtTitulo
        Me.lcitxtTitulo.CustomizationFormText = " lcitxtTitulo"
        Me.lcitxtTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtTitulo.Name = "lcitxtTitulo"
        Me.lcitxtTitulo.Size = New System.Drawing.Size(232, 24)
        Me.lcitxtTitulo.Text = " "
        Me.lcitxtTitulo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtTitulo.TextSize = New System.Drawing.Size(0, 0)
        Me.lcitxtTitulo.TextToControlDistance = 0
        Me.lcitxtTitulo.TextVisible = False
        '
        'lcibtnGravar
        '
        Me.lcibtnGravar.Control = Me.btnGravar
        Me.lcibtnGravar.CustomizationFormText = "lcibtnGravar"
        Me.lcibtnGravar.Location = New System.Drawing.Point(232, 0)
        Me.lcibtnGravar.MaxSize = New System.Drawing.Size(36, 26)
        Me.lcibtnGravar.MinSize = New System.Drawing.Size(36, 24)
        Me.lcibtnGravar.Name = "lcibtnGravar"
        Me.lcibtnGravar.Size = New System.Drawing.Size(36, 24)
        Me.lcibtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcibtnGravar.Text = " "
        Me.lcibtnGravar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcibtnGravar.TextSize = New System.Drawing.Size(0, 0)
        Me.lcibtnGravar.TextToControlDistance = 0
        Me.lcibtnGravar.TextVisible = False
        '
        'grdControlInventarios
        '
        Me.grdControlInventarios.AllowRestoreSelectionAndFocusedRow = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdControlInventarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlInventarios.Location = New System.Drawing.Point(619, 115)
        Me.grdControlInventarios.MainView = Me.grdViewInventarios
        Me.grdControlInventarios.Name = "grdControlInventarios"
        Me.grdControlInventarios.Size = New System.Drawing.Size(389, 537)
        Me.grdControlInventarios.TabIndex = 11
        Me.grdControlInventarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInventarios})
        '
        'grdViewInventarios
        '
        Me.grdViewInventarios.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarios.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewInventarios.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarios.Appearance.Row.Options.UseFont = True
        Me.grdViewInventarios.GridControl = Me.grdControlInventarios
        Me.grdViewInventarios.Name = "grdViewInventarios"
        Me.grdViewInventarios.OptionsView.ShowFooter = True
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'bsiImprimir
        '
        Me.bsiImprimir.Caption = "Imprimir"
        Me.bsiImprimir.Glyph = CType(resources.GetObject("bsiImprimir.Glyph"), System.Drawing.Image)
        Me.bsiImprimir.Id = 8
        Me.bsiImprimir.LargeGlyph = CType(resources.GetObject("bsiImprimir.LargeGlyph"), System.Drawing.Image)
        Me.bsiImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirLista)})
        Me.bsiImprimir.Name = "bsiImprimir"
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.Caption = "Imprimir Lista"
        Me.btnImprimirLista.Glyph = CType(resources.GetObject("btnImprimirLista.Glyph"), System.Drawing.Image)
        Me.btnImprimirLista.Id = 9
        Me.btnImprimirLista.LargeGlyph = CType(resources.GetObject("btnImprimirLista.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        '
        'frm_relatorio_estoque_inventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 677)
        Me.Controls.Add(Me.grdControlInventarios)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_relatorio_estoque_inventario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventário"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbSituacaoInventario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdgUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlParametroOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewParametroOpcao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpinicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpfinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpfinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtTitulo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcibtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInventarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInventarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgGerar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCampos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgExpandir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgContrair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgCampos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents dtpfinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpinicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NavBarGroupControlContainer4 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents grdControlInventarios As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewInventarios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlParametroOpcao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewParametroOpcao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcitxtTitulo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcibtnGravar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents rdgUnidade As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lciUnidade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmbSituacaoInventario As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bsiImprimir As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnImprimirLista As DevExpress.XtraBars.BarButtonItem
End Class
