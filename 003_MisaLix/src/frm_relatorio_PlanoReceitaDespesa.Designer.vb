<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_PlanoReceitaDespesa
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_PlanoReceitaDespesa))
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.optPlanoDespesa = New System.Windows.Forms.RadioButton()
        Me.optPlanoReceita = New System.Windows.Forms.RadioButton()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.grdControlPlanoReceitaDespesa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlanoReceitaDespesa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colplano1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnome_operador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatahora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupPlanoDespesasReceitas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemNavegator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlPlanoReceitaDespesa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.grdControlPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupPlanoDespesasReceitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemNavegator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2, Me.NavBarGroup4})
        Me.NavBarControl1.Location = New System.Drawing.Point(2, 2)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 238
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.ExplorerBar
        Me.NavBarControl1.Size = New System.Drawing.Size(238, 586)
        Me.NavBarControl1.TabIndex = 9
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Tipo de Relatório"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 33
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.optPlanoDespesa)
        Me.NavBarGroupControlContainer1.Controls.Add(Me.optPlanoReceita)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(230, 29)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'optPlanoDespesa
        '
        Me.optPlanoDespesa.AutoSize = True
        Me.optPlanoDespesa.Checked = True
        Me.optPlanoDespesa.Location = New System.Drawing.Point(6, 3)
        Me.optPlanoDespesa.Name = "optPlanoDespesa"
        Me.optPlanoDespesa.Size = New System.Drawing.Size(95, 17)
        Me.optPlanoDespesa.TabIndex = 1
        Me.optPlanoDespesa.TabStop = True
        Me.optPlanoDespesa.Text = "Plano Despesa"
        Me.optPlanoDespesa.UseVisualStyleBackColor = True
        '
        'optPlanoReceita
        '
        Me.optPlanoReceita.AutoSize = True
        Me.optPlanoReceita.Location = New System.Drawing.Point(125, 3)
        Me.optPlanoReceita.Name = "optPlanoReceita"
        Me.optPlanoReceita.Size = New System.Drawing.Size(90, 17)
        Me.optPlanoReceita.TabIndex = 0
        Me.optPlanoReceita.Text = "Plano Receita"
        Me.optPlanoReceita.UseVisualStyleBackColor = True
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Controls.Add(Me.grdControlEmpresa)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(230, 243)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Size = New System.Drawing.Size(230, 243)
        Me.grdControlEmpresa.TabIndex = 6
        Me.grdControlEmpresa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresa})
        '
        'grdViewEmpresa
        '
        Me.grdViewEmpresa.GridControl = Me.grdControlEmpresa
        Me.grdViewEmpresa.Name = "grdViewEmpresa"
        Me.grdViewEmpresa.OptionsView.ShowGroupPanel = False
        Me.grdViewEmpresa.PaintStyleName = "Flat"
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.cboFiltrar)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(230, 31)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'cboFiltrar
        '
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.FormattingEnabled = True
        Me.cboFiltrar.Location = New System.Drawing.Point(0, 3)
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.cboFiltrar.Size = New System.Drawing.Size(224, 21)
        Me.cboFiltrar.TabIndex = 0
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "Empresas"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.GroupClientHeight = 247
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.LargeImage = CType(resources.GetObject("NavBarGroup2.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "Filtrar"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup4.Expanded = True
        Me.NavBarGroup4.GroupClientHeight = 35
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.LargeImage = CType(resources.GetObject("NavBarGroup4.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'grdControlPlanoReceitaDespesa
        '
        Me.grdControlPlanoReceitaDespesa.DataMember = "gw_planodespesa"
        Me.grdControlPlanoReceitaDespesa.Location = New System.Drawing.Point(244, 2)
        Me.grdControlPlanoReceitaDespesa.MainView = Me.grdViewPlanoReceitaDespesa
        Me.grdControlPlanoReceitaDespesa.Name = "grdControlPlanoReceitaDespesa"
        Me.grdControlPlanoReceitaDespesa.Size = New System.Drawing.Size(762, 586)
        Me.grdControlPlanoReceitaDespesa.TabIndex = 10
        Me.grdControlPlanoReceitaDespesa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlanoReceitaDespesa})
        '
        'grdViewPlanoReceitaDespesa
        '
        Me.grdViewPlanoReceitaDespesa.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colplano1, Me.colplano2, Me.colnome_operador, Me.coldatahora, Me.colplano3, Me.colplano4})
        Me.grdViewPlanoReceitaDespesa.GridControl = Me.grdControlPlanoReceitaDespesa
        Me.grdViewPlanoReceitaDespesa.GroupCount = 3
        Me.grdViewPlanoReceitaDespesa.Name = "grdViewPlanoReceitaDespesa"
        Me.grdViewPlanoReceitaDespesa.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colplano1, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colplano2, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colplano3, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colplano1
        '
        Me.colplano1.Caption = "Plano 1"
        Me.colplano1.FieldName = "plano1"
        Me.colplano1.Name = "colplano1"
        Me.colplano1.OptionsColumn.AllowEdit = False
        Me.colplano1.Visible = True
        Me.colplano1.VisibleIndex = 0
        '
        'colplano2
        '
        Me.colplano2.Caption = "Plano 2"
        Me.colplano2.FieldName = "plano2"
        Me.colplano2.Name = "colplano2"
        Me.colplano2.OptionsColumn.AllowEdit = False
        Me.colplano2.Visible = True
        Me.colplano2.VisibleIndex = 0
        '
        'colnome_operador
        '
        Me.colnome_operador.Caption = "Operador da Atualização"
        Me.colnome_operador.FieldName = "nome_operador"
        Me.colnome_operador.Name = "colnome_operador"
        Me.colnome_operador.OptionsColumn.AllowEdit = False
        Me.colnome_operador.Visible = True
        Me.colnome_operador.VisibleIndex = 1
        '
        'coldatahora
        '
        Me.coldatahora.Caption = "Data da Atualização"
        Me.coldatahora.DisplayFormat.FormatString = "G"
        Me.coldatahora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.coldatahora.FieldName = "datahora"
        Me.coldatahora.Name = "coldatahora"
        Me.coldatahora.OptionsColumn.AllowEdit = False
        Me.coldatahora.Visible = True
        Me.coldatahora.VisibleIndex = 2
        '
        'colplano3
        '
        Me.colplano3.Caption = "Plano 3"
        Me.colplano3.FieldName = "plano3"
        Me.colplano3.Name = "colplano3"
        Me.colplano3.OptionsColumn.AllowEdit = False
        Me.colplano3.Visible = True
        Me.colplano3.VisibleIndex = 0
        '
        'colplano4
        '
        Me.colplano4.Caption = "Plano 4"
        Me.colplano4.FieldName = "plano4"
        Me.colplano4.Name = "colplano4"
        Me.colplano4.OptionsColumn.AllowEdit = False
        Me.colplano4.Visible = True
        Me.colplano4.VisibleIndex = 0
        Me.colplano4.Width = 83
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Empresa"
        Me.NavBarGroup3.Expanded = True
        Me.NavBarGroup3.GroupClientHeight = 267
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = CType(resources.GetObject("NavBarGroup3.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grdControlPlanoReceitaDespesa)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(592, 380, 250, 350)
        Me.LayoutControl1.Root = Me.layoutControlGroupPlanoDespesasReceitas
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 15
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupPlanoDespesasReceitas
        '
        Me.layoutControlGroupPlanoDespesasReceitas.CustomizationFormText = "PlanoDespesasReceitas"
        Me.layoutControlGroupPlanoDespesasReceitas.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupPlanoDespesasReceitas.GroupBordersVisible = False
        Me.layoutControlGroupPlanoDespesasReceitas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemNavegator, Me.layoutControlItemgrdControlPlanoReceitaDespesa})
        Me.layoutControlGroupPlanoDespesasReceitas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupPlanoDespesasReceitas.Name = "layoutControlGroupPlanoDespesasReceitas"
        Me.layoutControlGroupPlanoDespesasReceitas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupPlanoDespesasReceitas.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlGroupPlanoDespesasReceitas.Text = "PlanoDespesasReceitas"
        Me.layoutControlGroupPlanoDespesasReceitas.TextVisible = False
        '
        'layoutControlItemNavegator
        '
        Me.layoutControlItemNavegator.Control = Me.NavBarControl1
        Me.layoutControlItemNavegator.CustomizationFormText = "Navegator"
        Me.layoutControlItemNavegator.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemNavegator.MaxSize = New System.Drawing.Size(242, 0)
        Me.layoutControlItemNavegator.MinSize = New System.Drawing.Size(240, 14)
        Me.layoutControlItemNavegator.Name = "layoutControlItemNavegator"
        Me.layoutControlItemNavegator.Size = New System.Drawing.Size(242, 590)
        Me.layoutControlItemNavegator.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemNavegator.Text = "Navegator"
        Me.layoutControlItemNavegator.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemNavegator.TextToControlDistance = 0
        Me.layoutControlItemNavegator.TextVisible = False
        '
        'layoutControlItemgrdControlPlanoReceitaDespesa
        '
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.Control = Me.grdControlPlanoReceitaDespesa
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.CustomizationFormText = "LayoutControlItem2"
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.Location = New System.Drawing.Point(242, 0)
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.Name = "layoutControlItemgrdControlPlanoReceitaDespesa"
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.Size = New System.Drawing.Size(766, 590)
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.Text = "layoutControlItemgrdControlPlanoReceitaDespesa"
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.TextToControlDistance = 0
        Me.layoutControlItemgrdControlPlanoReceitaDespesa.TextVisible = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnVoltar, Me.bsItemGw, Me.beItemCarregamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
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
        Me.btnImprimir.Caption = "Imprimir (F7)"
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 6
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'beItemCarregamento
        '
        Me.beItemCarregamento.Caption = "Carregamento"
        Me.beItemCarregamento.Edit = Me.RepositoryItemProgressBar1
        Me.beItemCarregamento.Id = 7
        Me.beItemCarregamento.Name = "beItemCarregamento"
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operação"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerar)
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
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExpandir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnContrair)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beItemCarregamento)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_relatorio_PlanoReceitaDespesa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_relatorio_PlanoReceitaDespesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Plano de Despesas e Receitas"
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.PerformLayout()
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.grdControlPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupPlanoDespesasReceitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemNavegator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlPlanoReceitaDespesa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents optPlanoDespesa As System.Windows.Forms.RadioButton
    Friend WithEvents optPlanoReceita As System.Windows.Forms.RadioButton
    Friend WithEvents grdControlPlanoReceitaDespesa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlanoReceitaDespesa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colplano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnome_operador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatahora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer2 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupPlanoDespesasReceitas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemNavegator As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdControlPlanoReceitaDespesa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
