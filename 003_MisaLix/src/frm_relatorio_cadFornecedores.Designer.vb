<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_cadFornecedores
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_cadFornecedores))
        Me.RepositoryItemProgressBar3 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.progressBar = New DevExpress.XtraBars.BarEditItem()
        Me.NavBarControlFiltro = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.grdControlFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupRelatorioFornecedores = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlFornecedores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemNavBar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.rControlFornecedor = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar4 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.rPageOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupGerar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        CType(Me.RepositoryItemProgressBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControlFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControlFiltro.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.grdControlFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupRelatorioFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemNavBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rControlFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemProgressBar3
        '
        Me.RepositoryItemProgressBar3.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.RepositoryItemProgressBar3.Name = "RepositoryItemProgressBar3"
        '
        'progressBar
        '
        Me.progressBar.Caption = "Carregando"
        Me.progressBar.Edit = Me.RepositoryItemProgressBar3
        Me.progressBar.Id = 6
        Me.progressBar.Name = "progressBar"
        Me.progressBar.Width = 215
        '
        'NavBarControlFiltro
        '
        Me.NavBarControlFiltro.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControlFiltro.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControlFiltro.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControlFiltro.Location = New System.Drawing.Point(2, 2)
        Me.NavBarControlFiltro.Name = "NavBarControlFiltro"
        Me.NavBarControlFiltro.OptionsNavPane.ExpandedWidth = 238
        Me.NavBarControlFiltro.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControlFiltro.Size = New System.Drawing.Size(238, 586)
        Me.NavBarControlFiltro.TabIndex = 11
        Me.NavBarControlFiltro.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtro"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 41
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Controls.Add(Me.cboFiltrar)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(230, 37)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'cboFiltrar
        '
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.FormattingEnabled = True
        Me.cboFiltrar.Location = New System.Drawing.Point(1, 3)
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.cboFiltrar.Size = New System.Drawing.Size(224, 21)
        Me.cboFiltrar.TabIndex = 0
        '
        'grdControlFornecedores
        '
        Me.grdControlFornecedores.Location = New System.Drawing.Point(244, 2)
        Me.grdControlFornecedores.MainView = Me.grdViewFornecedores
        Me.grdControlFornecedores.Name = "grdControlFornecedores"
        Me.grdControlFornecedores.Size = New System.Drawing.Size(762, 586)
        Me.grdControlFornecedores.TabIndex = 6
        Me.grdControlFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedores})
        '
        'grdViewFornecedores
        '
        Me.grdViewFornecedores.GridControl = Me.grdControlFornecedores
        Me.grdViewFornecedores.Name = "grdViewFornecedores"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.NavBarControlFiltro)
        Me.LayoutControl1.Controls.Add(Me.grdControlFornecedores)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(607, 354, 250, 350)
        Me.LayoutControl1.Root = Me.layoutControlGroupRelatorioFornecedores
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 16
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupRelatorioFornecedores
        '
        Me.layoutControlGroupRelatorioFornecedores.CustomizationFormText = "LayoutControlGroup1"
        Me.layoutControlGroupRelatorioFornecedores.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupRelatorioFornecedores.GroupBordersVisible = False
        Me.layoutControlGroupRelatorioFornecedores.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlFornecedores, Me.layoutControlItemNavBar})
        Me.layoutControlGroupRelatorioFornecedores.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupRelatorioFornecedores.Name = "layoutControlGroupRelatorioFornecedores"
        Me.layoutControlGroupRelatorioFornecedores.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupRelatorioFornecedores.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlGroupRelatorioFornecedores.Text = "layoutControlGroupRelatorioFornecedores"
        Me.layoutControlGroupRelatorioFornecedores.TextVisible = False
        '
        'layoutControlItemgrdControlFornecedores
        '
        Me.layoutControlItemgrdControlFornecedores.Control = Me.grdControlFornecedores
        Me.layoutControlItemgrdControlFornecedores.CustomizationFormText = "LayoutControlItem1"
        Me.layoutControlItemgrdControlFornecedores.Location = New System.Drawing.Point(242, 0)
        Me.layoutControlItemgrdControlFornecedores.Name = "layoutControlItemgrdControlFornecedores"
        Me.layoutControlItemgrdControlFornecedores.Size = New System.Drawing.Size(766, 590)
        Me.layoutControlItemgrdControlFornecedores.Text = "layoutControlItemgrdControlFornecedores"
        Me.layoutControlItemgrdControlFornecedores.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlFornecedores.TextToControlDistance = 0
        Me.layoutControlItemgrdControlFornecedores.TextVisible = False
        '
        'layoutControlItemNavBar
        '
        Me.layoutControlItemNavBar.Control = Me.NavBarControlFiltro
        Me.layoutControlItemNavBar.CustomizationFormText = "LayoutControlItem2"
        Me.layoutControlItemNavBar.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemNavBar.MaxSize = New System.Drawing.Size(242, 0)
        Me.layoutControlItemNavBar.MinSize = New System.Drawing.Size(240, 14)
        Me.layoutControlItemNavBar.Name = "layoutControlItemNavBar"
        Me.layoutControlItemNavBar.Size = New System.Drawing.Size(242, 590)
        Me.layoutControlItemNavBar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemNavBar.Text = "layoutControlItemNavBar"
        Me.layoutControlItemNavBar.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemNavBar.TextToControlDistance = 0
        Me.layoutControlItemNavBar.TextVisible = False
        '
        'rControlFornecedor
        '
        '
        '
        '
        Me.rControlFornecedor.ExpandCollapseItem.Id = 0
        Me.rControlFornecedor.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rControlFornecedor.ExpandCollapseItem, Me.bsItemGw, Me.beItemCarregamento, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnVoltar})
        Me.rControlFornecedor.Location = New System.Drawing.Point(0, 0)
        Me.rControlFornecedor.MaxItemId = 8
        Me.rControlFornecedor.Name = "rControlFornecedor"
        Me.rControlFornecedor.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rPageOperacao})
        Me.rControlFornecedor.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar4})
        Me.rControlFornecedor.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2010
        Me.rControlFornecedor.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rControlFornecedor.ShowCategoryInCaption = False
        Me.rControlFornecedor.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rControlFornecedor.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rControlFornecedor.ShowToolbarCustomizeItem = False
        Me.rControlFornecedor.Size = New System.Drawing.Size(1008, 115)
        Me.rControlFornecedor.StatusBar = Me.RibbonStatusBar1
        Me.rControlFornecedor.Toolbar.ShowCustomizeItem = False
        Me.rControlFornecedor.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 1
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'beItemCarregamento
        '
        Me.beItemCarregamento.Caption = "Carregamento"
        Me.beItemCarregamento.Edit = Me.RepositoryItemProgressBar4
        Me.beItemCarregamento.Id = 2
        Me.beItemCarregamento.Name = "beItemCarregamento"
        '
        'RepositoryItemProgressBar4
        '
        Me.RepositoryItemProgressBar4.Name = "RepositoryItemProgressBar4"
        '
        'btnGerar
        '
        Me.btnGerar.Caption = "Gerar (F5)"
        Me.btnGerar.Glyph = CType(resources.GetObject("btnGerar.Glyph"), System.Drawing.Image)
        Me.btnGerar.Id = 3
        Me.btnGerar.LargeGlyph = CType(resources.GetObject("btnGerar.LargeGlyph"), System.Drawing.Image)
        Me.btnGerar.Name = "btnGerar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir (F7)"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 5
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 6
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 7
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'rPageOperacao
        '
        Me.rPageOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupGerar, Me.rpGroupImprimir, Me.rpGroupExpandir, Me.rpGroupContrair, Me.rpGroupVoltar})
        Me.rPageOperacao.Name = "rPageOperacao"
        Me.rPageOperacao.Text = "Operação"
        '
        'rpGroupGerar
        '
        Me.rpGroupGerar.AllowTextClipping = False
        Me.rpGroupGerar.ItemLinks.Add(Me.btnGerar)
        Me.rpGroupGerar.Name = "rpGroupGerar"
        Me.rpGroupGerar.ShowCaptionButton = False
        '
        'rpGroupImprimir
        '
        Me.rpGroupImprimir.AllowTextClipping = False
        Me.rpGroupImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpGroupImprimir.Name = "rpGroupImprimir"
        Me.rpGroupImprimir.ShowCaptionButton = False
        '
        'rpGroupExpandir
        '
        Me.rpGroupExpandir.AllowTextClipping = False
        Me.rpGroupExpandir.ItemLinks.Add(Me.btnExpandir)
        Me.rpGroupExpandir.Name = "rpGroupExpandir"
        Me.rpGroupExpandir.ShowCaptionButton = False
        '
        'rpGroupContrair
        '
        Me.rpGroupContrair.AllowTextClipping = False
        Me.rpGroupContrair.ItemLinks.Add(Me.btnContrair)
        Me.rpGroupContrair.Name = "rpGroupContrair"
        Me.rpGroupContrair.ShowCaptionButton = False
        '
        'rpGroupVoltar
        '
        Me.rpGroupVoltar.AllowTextClipping = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beItemCarregamento)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rControlFornecedor
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'frm_relatorio_cadFornecedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rControlFornecedor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_relatorio_cadFornecedores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Fornecedores Cadastrados"
        CType(Me.RepositoryItemProgressBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControlFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControlFiltro.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.grdControlFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupRelatorioFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlFornecedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemNavBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rControlFornecedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents progressBar As DevExpress.XtraBars.BarEditItem
    Friend WithEvents NavBarControlFiltro As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents grdControlFornecedores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar4 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents rControlFornecedor As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rPageOperacao As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupGerar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupRelatorioFornecedores As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlFornecedores As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemNavBar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupExpandir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupContrair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RepositoryItemProgressBar3 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
End Class
