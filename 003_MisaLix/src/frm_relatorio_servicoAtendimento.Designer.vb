<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_servicoAtendimento
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reintroduz substituições de dispose para limpar a lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_servicoAtendimento))
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.grdControlServicoAtendimento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewServicoAtendimento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coltexto_servico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltexto_taxaentrega = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colalicota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatahora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnome_operador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupRelatorioServicoAtendimento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlServicoAtendimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.rPageOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        CType(Me.grdControlServicoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewServicoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupRelatorioServicoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlServicoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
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
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 237
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.Size = New System.Drawing.Size(237, 586)
        Me.NavBarControl1.TabIndex = 19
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
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(229, 263)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Size = New System.Drawing.Size(229, 263)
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
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(229, 76)
        Me.NavBarGroupControlContainer1.TabIndex = 3
        '
        'cboFiltrar
        '
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.FormattingEnabled = True
        Me.cboFiltrar.Location = New System.Drawing.Point(2, 3)
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.cboFiltrar.Size = New System.Drawing.Size(224, 21)
        Me.cboFiltrar.TabIndex = 0
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtrar"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 80
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'grdControlServicoAtendimento
        '
        Me.grdControlServicoAtendimento.DataMember = "gw_cadservico"
        Me.grdControlServicoAtendimento.Location = New System.Drawing.Point(243, 2)
        Me.grdControlServicoAtendimento.MainView = Me.grdViewServicoAtendimento
        Me.grdControlServicoAtendimento.Name = "grdControlServicoAtendimento"
        Me.grdControlServicoAtendimento.Size = New System.Drawing.Size(763, 586)
        Me.grdControlServicoAtendimento.TabIndex = 20
        Me.grdControlServicoAtendimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewServicoAtendimento})
        '
        'grdViewServicoAtendimento
        '
        Me.grdViewServicoAtendimento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coltexto_servico, Me.coltexto_taxaentrega, Me.colalicota, Me.coldatahora, Me.colnome_operador})
        Me.grdViewServicoAtendimento.GridControl = Me.grdControlServicoAtendimento
        Me.grdViewServicoAtendimento.Name = "grdViewServicoAtendimento"
        Me.grdViewServicoAtendimento.OptionsView.ShowGroupPanel = False
        '
        'coltexto_servico
        '
        Me.coltexto_servico.Caption = "Texto Serviço"
        Me.coltexto_servico.FieldName = "texto_servico"
        Me.coltexto_servico.Name = "coltexto_servico"
        Me.coltexto_servico.OptionsColumn.AllowEdit = False
        Me.coltexto_servico.Visible = True
        Me.coltexto_servico.VisibleIndex = 0
        '
        'coltexto_taxaentrega
        '
        Me.coltexto_taxaentrega.Caption = "Texto Taxa de Entrega"
        Me.coltexto_taxaentrega.FieldName = "texto_taxaentrega"
        Me.coltexto_taxaentrega.Name = "coltexto_taxaentrega"
        Me.coltexto_taxaentrega.OptionsColumn.AllowEdit = False
        Me.coltexto_taxaentrega.Visible = True
        Me.coltexto_taxaentrega.VisibleIndex = 1
        '
        'colalicota
        '
        Me.colalicota.Caption = "Alicota"
        Me.colalicota.DisplayFormat.FormatString = "0.00"
        Me.colalicota.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colalicota.FieldName = "alicota"
        Me.colalicota.Name = "colalicota"
        Me.colalicota.OptionsColumn.AllowEdit = False
        Me.colalicota.Visible = True
        Me.colalicota.VisibleIndex = 2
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
        Me.coldatahora.VisibleIndex = 4
        '
        'colnome_operador
        '
        Me.colnome_operador.Caption = "Operador da Atualização"
        Me.colnome_operador.FieldName = "nome_operador"
        Me.colnome_operador.Name = "colnome_operador"
        Me.colnome_operador.OptionsColumn.AllowEdit = False
        Me.colnome_operador.Visible = True
        Me.colnome_operador.VisibleIndex = 3
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grdControlServicoAtendimento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 508, 250, 350)
        Me.LayoutControl1.Root = Me.layoutControlGroupRelatorioServicoAtendimento
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 25
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupRelatorioServicoAtendimento
        '
        Me.layoutControlGroupRelatorioServicoAtendimento.CustomizationFormText = "LayoutControlGroup1"
        Me.layoutControlGroupRelatorioServicoAtendimento.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupRelatorioServicoAtendimento.GroupBordersVisible = False
        Me.layoutControlGroupRelatorioServicoAtendimento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.layoutControlItemgrdControlServicoAtendimento})
        Me.layoutControlGroupRelatorioServicoAtendimento.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupRelatorioServicoAtendimento.Name = "layoutControlGroupRelatorioServicoAtendimento"
        Me.layoutControlGroupRelatorioServicoAtendimento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupRelatorioServicoAtendimento.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlGroupRelatorioServicoAtendimento.Text = "layoutControlGroupRelatorioServicoAtendimento"
        Me.layoutControlGroupRelatorioServicoAtendimento.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.NavBarControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(242, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(240, 14)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(241, 590)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'layoutControlItemgrdControlServicoAtendimento
        '
        Me.layoutControlItemgrdControlServicoAtendimento.Control = Me.grdControlServicoAtendimento
        Me.layoutControlItemgrdControlServicoAtendimento.CustomizationFormText = "LayoutControlItem2"
        Me.layoutControlItemgrdControlServicoAtendimento.Location = New System.Drawing.Point(241, 0)
        Me.layoutControlItemgrdControlServicoAtendimento.Name = "layoutControlItemgrdControlServicoAtendimento"
        Me.layoutControlItemgrdControlServicoAtendimento.Size = New System.Drawing.Size(767, 590)
        Me.layoutControlItemgrdControlServicoAtendimento.Text = "grdControlServicoAtendimento"
        Me.layoutControlItemgrdControlServicoAtendimento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlServicoAtendimento.TextToControlDistance = 0
        Me.layoutControlItemgrdControlServicoAtendimento.TextVisible = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bsItemGw, Me.beItemCarregamento, Me.BarButtonItem1, Me.btnImprimir, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rPageOperacao})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMarqueeProgressBar2})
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
        Me.beItemCarregamento.Edit = Me.RepositoryItemMarqueeProgressBar2
        Me.beItemCarregamento.Id = 2
        Me.beItemCarregamento.Name = "beItemCarregamento"
        '
        'RepositoryItemMarqueeProgressBar2
        '
        Me.RepositoryItemMarqueeProgressBar2.Name = "RepositoryItemMarqueeProgressBar2"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gerar (F5)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 3
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir (F7)"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'rPageOperacao
        '
        Me.rPageOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.rPageOperacao.Name = "rPageOperacao"
        Me.rPageOperacao.Text = "Operação"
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
        'frm_relatorio_servicoAtendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_relatorio_servicoAtendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Serviço/Atendimento"
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.grdControlServicoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewServicoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupRelatorioServicoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlServicoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents grdControlServicoAtendimento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewServicoAtendimento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coltexto_servico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltexto_taxaentrega As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colalicota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatahora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnome_operador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupRelatorioServicoAtendimento As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rPageOperacao As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents layoutControlItemgrdControlServicoAtendimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
