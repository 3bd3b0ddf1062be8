<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_cadOperadores
    Inherits DevExpress.XtraEditors.XtraForm

    'Formulário substitui o Dispose para limpar a lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_cadOperadores))
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.prgbar = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.grdControlOperadores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOperadores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rControlRelatorioOperadores = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsItemRodape = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.rPageRelatorioOperadores = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupRelatorioOperadores = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemNavegador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlOperadores = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.grdControlOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rControlRelatorioOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupRelatorioOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemNavegador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlOperadores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 5
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'prgbar
        '
        Me.prgbar.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.prgbar.Id = 6
        Me.prgbar.Name = "prgbar"
        Me.prgbar.Width = 250
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup3
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup3, Me.NavBarGroup1})
        Me.NavBarControl1.Location = New System.Drawing.Point(2, 2)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 241
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.ExplorerBar
        Me.NavBarControl1.Size = New System.Drawing.Size(241, 576)
        Me.NavBarControl1.TabIndex = 16
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "Empresa"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup3.Expanded = True
        Me.NavBarGroup3.GroupClientHeight = 267
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.LargeImage = CType(resources.GetObject("NavBarGroup3.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Controls.Add(Me.grdControlEmpresa)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(233, 263)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Size = New System.Drawing.Size(233, 263)
        Me.grdControlEmpresa.TabIndex = 5
        Me.grdControlEmpresa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresa})
        '
        'grdViewEmpresa
        '
        Me.grdViewEmpresa.GridControl = Me.grdControlEmpresa
        Me.grdViewEmpresa.Name = "grdViewEmpresa"
        Me.grdViewEmpresa.OptionsView.ShowGroupPanel = False
        Me.grdViewEmpresa.PaintStyleName = "Flat"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cboFiltrar)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(233, 76)
        Me.NavBarGroupControlContainer1.TabIndex = 3
        '
        'cboFiltrar
        '
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.FormattingEnabled = True
        Me.cboFiltrar.Location = New System.Drawing.Point(3, 3)
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.cboFiltrar.Size = New System.Drawing.Size(224, 21)
        Me.cboFiltrar.TabIndex = 22
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtro"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 80
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'grdControlOperadores
        '
        Me.grdControlOperadores.Location = New System.Drawing.Point(247, 2)
        Me.grdControlOperadores.MainView = Me.grdViewOperadores
        Me.grdControlOperadores.Name = "grdControlOperadores"
        Me.grdControlOperadores.Size = New System.Drawing.Size(759, 586)
        Me.grdControlOperadores.TabIndex = 17
        Me.grdControlOperadores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOperadores})
        '
        'grdViewOperadores
        '
        Me.grdViewOperadores.GridControl = Me.grdControlOperadores
        Me.grdViewOperadores.Name = "grdViewOperadores"
        Me.grdViewOperadores.OptionsView.ShowGroupPanel = False
        '
        'rControlRelatorioOperadores
        '
        Me.rControlRelatorioOperadores.ExpandCollapseItem.Id = 0
        Me.rControlRelatorioOperadores.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rControlRelatorioOperadores.ExpandCollapseItem, Me.bsItemRodape, Me.beItemCarregamento, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnSair})
        Me.rControlRelatorioOperadores.Location = New System.Drawing.Point(0, 0)
        Me.rControlRelatorioOperadores.MaxItemId = 9
        Me.rControlRelatorioOperadores.Name = "rControlRelatorioOperadores"
        Me.rControlRelatorioOperadores.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rPageRelatorioOperadores})
        Me.rControlRelatorioOperadores.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
        Me.rControlRelatorioOperadores.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rControlRelatorioOperadores.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rControlRelatorioOperadores.ShowToolbarCustomizeItem = False
        Me.rControlRelatorioOperadores.Size = New System.Drawing.Size(1008, 115)
        Me.rControlRelatorioOperadores.StatusBar = Me.RibbonStatusBar1
        Me.rControlRelatorioOperadores.Toolbar.ShowCustomizeItem = False
        Me.rControlRelatorioOperadores.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsItemRodape
        '
        Me.bsItemRodape.Caption = "Gw"
        Me.bsItemRodape.Id = 1
        Me.bsItemRodape.Name = "bsItemRodape"
        Me.bsItemRodape.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'beItemCarregamento
        '
        Me.beItemCarregamento.Caption = "Carregamento"
        Me.beItemCarregamento.Edit = Me.RepositoryItemProgressBar1
        Me.beItemCarregamento.Id = 3
        Me.beItemCarregamento.Name = "beItemCarregamento"
        Me.beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'btnGerar
        '
        Me.btnGerar.Caption = "Gerar  (F5)"
        Me.btnGerar.Glyph = CType(resources.GetObject("btnGerar.Glyph"), System.Drawing.Image)
        Me.btnGerar.Id = 4
        Me.btnGerar.LargeGlyph = CType(resources.GetObject("btnGerar.LargeGlyph"), System.Drawing.Image)
        Me.btnGerar.Name = "btnGerar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir (F7)"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 5
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 6
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 7
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar (ESC)"
        Me.btnSair.Glyph = CType(resources.GetObject("btnSair.Glyph"), System.Drawing.Image)
        Me.btnSair.Id = 8
        Me.btnSair.LargeGlyph = CType(resources.GetObject("btnSair.LargeGlyph"), System.Drawing.Image)
        Me.btnSair.Name = "btnSair"
        '
        'rPageRelatorioOperadores
        '
        Me.rPageRelatorioOperadores.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5})
        Me.rPageRelatorioOperadores.Name = "rPageRelatorioOperadores"
        Me.rPageRelatorioOperadores.Text = "Operação"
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
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnSair)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemRodape)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beItemCarregamento)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rControlRelatorioOperadores
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdControlOperadores)
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(481, 285, 250, 394)
        Me.LayoutControl1.Root = Me.layoutControlGroupRelatorioOperadores
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 22
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupRelatorioOperadores
        '
        Me.layoutControlGroupRelatorioOperadores.CustomizationFormText = "RelatorioOperadores"
        Me.layoutControlGroupRelatorioOperadores.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupRelatorioOperadores.GroupBordersVisible = False
        Me.layoutControlGroupRelatorioOperadores.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemNavegador, Me.layoutControlItemgrdControlOperadores})
        Me.layoutControlGroupRelatorioOperadores.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupRelatorioOperadores.Name = "layoutControlGroupRelatorioOperadores"
        Me.layoutControlGroupRelatorioOperadores.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupRelatorioOperadores.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlGroupRelatorioOperadores.Text = "RelatorioOperadores"
        Me.layoutControlGroupRelatorioOperadores.TextVisible = False
        '
        'layoutControlItemNavegador
        '
        Me.layoutControlItemNavegador.Control = Me.NavBarControl1
        Me.layoutControlItemNavegador.CustomizationFormText = "Navegador"
        Me.layoutControlItemNavegador.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemNavegador.MaxSize = New System.Drawing.Size(245, 580)
        Me.layoutControlItemNavegador.MinSize = New System.Drawing.Size(245, 580)
        Me.layoutControlItemNavegador.Name = "layoutControlItemNavegador"
        Me.layoutControlItemNavegador.Size = New System.Drawing.Size(245, 590)
        Me.layoutControlItemNavegador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemNavegador.Text = "Navegador"
        Me.layoutControlItemNavegador.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemNavegador.TextToControlDistance = 0
        Me.layoutControlItemNavegador.TextVisible = False
        '
        'layoutControlItemgrdControlOperadores
        '
        Me.layoutControlItemgrdControlOperadores.Control = Me.grdControlOperadores
        Me.layoutControlItemgrdControlOperadores.CustomizationFormText = "grdControlOperadores"
        Me.layoutControlItemgrdControlOperadores.Location = New System.Drawing.Point(245, 0)
        Me.layoutControlItemgrdControlOperadores.Name = "layoutControlItemgrdControlOperadores"
        Me.layoutControlItemgrdControlOperadores.Size = New System.Drawing.Size(763, 590)
        Me.layoutControlItemgrdControlOperadores.Text = "grdControlOperadores"
        Me.layoutControlItemgrdControlOperadores.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlOperadores.TextToControlDistance = 0
        Me.layoutControlItemgrdControlOperadores.TextVisible = False
        '
        'frm_relatorio_cadOperadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rControlRelatorioOperadores)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_relatorio_cadOperadores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Cadastro de Operadores"
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.grdControlOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rControlRelatorioOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupRelatorioOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemNavegador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlOperadores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdControlOperadores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewOperadores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents prgbar As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsItemRodape As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents rControlRelatorioOperadores As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rPageRelatorioOperadores As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupRelatorioOperadores As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemNavegador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdControlOperadores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
