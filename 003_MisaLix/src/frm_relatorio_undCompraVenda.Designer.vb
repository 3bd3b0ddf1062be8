<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_undCompraVenda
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_undCompraVenda))
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.grdControlUnidadeVenda = New DevExpress.XtraGrid.GridControl()
        Me.grdViewUnidadeVenda = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colnome_operador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatahora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colunidade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescricao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltipo_qtd = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemNavegador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlUnidadeVenda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.rPageRelatorioUnidadeVenda = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupGerar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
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
        CType(Me.grdControlUnidadeVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewUnidadeVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemNavegador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlUnidadeVenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 238
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.ExplorerBar
        Me.NavBarControl1.Size = New System.Drawing.Size(238, 586)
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
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(230, 263)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'grdControlEmpresa
        '
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.Size = New System.Drawing.Size(230, 263)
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
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(230, 76)
        Me.NavBarGroupControlContainer1.TabIndex = 3
        '
        'cboFiltrar
        '
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.FormattingEnabled = True
        Me.cboFiltrar.Location = New System.Drawing.Point(3, 3)
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.cboFiltrar.Size = New System.Drawing.Size(224, 21)
        Me.cboFiltrar.TabIndex = 0
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "Filtro"
        Me.NavBarGroup1.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupClientHeight = 80
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup1.Name = "NavBarGroup1"
        Me.NavBarGroup1.SmallImage = CType(resources.GetObject("NavBarGroup1.SmallImage"), System.Drawing.Image)
        '
        'grdControlUnidadeVenda
        '
        Me.grdControlUnidadeVenda.DataMember = "gw_estoque_unidade"
        Me.grdControlUnidadeVenda.Location = New System.Drawing.Point(244, 2)
        Me.grdControlUnidadeVenda.MainView = Me.grdViewUnidadeVenda
        Me.grdControlUnidadeVenda.Name = "grdControlUnidadeVenda"
        Me.grdControlUnidadeVenda.Size = New System.Drawing.Size(762, 586)
        Me.grdControlUnidadeVenda.TabIndex = 20
        Me.grdControlUnidadeVenda.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewUnidadeVenda})
        '
        'grdViewUnidadeVenda
        '
        Me.grdViewUnidadeVenda.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnome_operador, Me.coldatahora, Me.colunidade, Me.coldescricao, Me.coltipo_qtd})
        Me.grdViewUnidadeVenda.GridControl = Me.grdControlUnidadeVenda
        Me.grdViewUnidadeVenda.Name = "grdViewUnidadeVenda"
        Me.grdViewUnidadeVenda.OptionsView.ShowGroupPanel = False
        Me.grdViewUnidadeVenda.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coldatahora, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colnome_operador
        '
        Me.colnome_operador.Caption = "Operador da Atualização"
        Me.colnome_operador.FieldName = "nome_operador"
        Me.colnome_operador.Name = "colnome_operador"
        Me.colnome_operador.OptionsColumn.AllowEdit = False
        Me.colnome_operador.Visible = True
        Me.colnome_operador.VisibleIndex = 3
        Me.colnome_operador.Width = 380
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
        Me.coldatahora.Width = 271
        '
        'colunidade
        '
        Me.colunidade.Caption = "Unidade"
        Me.colunidade.FieldName = "unidade"
        Me.colunidade.Name = "colunidade"
        Me.colunidade.OptionsColumn.AllowEdit = False
        Me.colunidade.Visible = True
        Me.colunidade.VisibleIndex = 1
        Me.colunidade.Width = 112
        '
        'coldescricao
        '
        Me.coldescricao.Caption = "Descrição"
        Me.coldescricao.FieldName = "descricao"
        Me.coldescricao.Name = "coldescricao"
        Me.coldescricao.OptionsColumn.AllowEdit = False
        Me.coldescricao.Visible = True
        Me.coldescricao.VisibleIndex = 2
        Me.coldescricao.Width = 386
        '
        'coltipo_qtd
        '
        Me.coltipo_qtd.Caption = "Tipo"
        Me.coltipo_qtd.FieldName = "tipo_qtd"
        Me.coltipo_qtd.Name = "coltipo_qtd"
        Me.coltipo_qtd.OptionsColumn.AllowEdit = False
        Me.coltipo_qtd.Visible = True
        Me.coltipo_qtd.VisibleIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grdControlUnidadeVenda)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 25
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemNavegador, Me.layoutControlItemgrdControlUnidadeVenda})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layoutControlItemNavegador
        '
        Me.layoutControlItemNavegador.Control = Me.NavBarControl1
        Me.layoutControlItemNavegador.CustomizationFormText = "ItemNavegador"
        Me.layoutControlItemNavegador.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemNavegador.MaxSize = New System.Drawing.Size(242, 0)
        Me.layoutControlItemNavegador.MinSize = New System.Drawing.Size(240, 14)
        Me.layoutControlItemNavegador.Name = "layoutControlItemNavegador"
        Me.layoutControlItemNavegador.Size = New System.Drawing.Size(242, 590)
        Me.layoutControlItemNavegador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemNavegador.Text = "ItemNavegador"
        Me.layoutControlItemNavegador.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemNavegador.TextToControlDistance = 0
        Me.layoutControlItemNavegador.TextVisible = False
        '
        'layoutControlItemgrdControlUnidadeVenda
        '
        Me.layoutControlItemgrdControlUnidadeVenda.Control = Me.grdControlUnidadeVenda
        Me.layoutControlItemgrdControlUnidadeVenda.CustomizationFormText = "grdControlUnidadeVenda"
        Me.layoutControlItemgrdControlUnidadeVenda.Location = New System.Drawing.Point(242, 0)
        Me.layoutControlItemgrdControlUnidadeVenda.Name = "layoutControlItemgrdControlUnidadeVenda"
        Me.layoutControlItemgrdControlUnidadeVenda.Size = New System.Drawing.Size(766, 590)
        Me.layoutControlItemgrdControlUnidadeVenda.Text = "grdControlUnidadeVenda"
        Me.layoutControlItemgrdControlUnidadeVenda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlUnidadeVenda.TextToControlDistance = 0
        Me.layoutControlItemgrdControlUnidadeVenda.TextVisible = False
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnVoltar, Me.bsItemGw, Me.beItemCarregamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rPageRelatorioUnidadeVenda})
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
        Me.beItemCarregamento.Edit = Me.RepositoryItemMarqueeProgressBar2
        Me.beItemCarregamento.Id = 7
        Me.beItemCarregamento.Name = "beItemCarregamento"
        '
        'RepositoryItemMarqueeProgressBar2
        '
        Me.RepositoryItemMarqueeProgressBar2.Name = "RepositoryItemMarqueeProgressBar2"
        '
        'rPageRelatorioUnidadeVenda
        '
        Me.rPageRelatorioUnidadeVenda.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupGerar, Me.rpGroupImprimir, Me.rpGroupExpandir, Me.rpGroupContrair, Me.rpGroupVoltar})
        Me.rPageRelatorioUnidadeVenda.Name = "rPageRelatorioUnidadeVenda"
        Me.rPageRelatorioUnidadeVenda.Text = "Operação"
        '
        'rpGroupGerar
        '
        Me.rpGroupGerar.AllowMinimize = False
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
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_relatorio_undCompraVenda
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
        Me.Name = "frm_relatorio_undCompraVenda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de unidade de Compra e Venda"
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.grdControlUnidadeVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewUnidadeVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemNavegador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlUnidadeVenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdControlUnidadeVenda As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewUnidadeVenda As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colnome_operador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatahora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colunidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltipo_qtd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemNavegador As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdControlUnidadeVenda As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rPageRelatorioUnidadeVenda As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupGerar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupExpandir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupContrair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
