<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_formaRecebimento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_relatorio_formaRecebimento))
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.grdViewFormaRecebimento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldescricao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltipo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldias = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldesconto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnome_operador = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldatahora = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano1despesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano2despesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano3despesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano4despesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colplano4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colobservacao = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.banco = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.codigoexterno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdControlFormaRecebimento = New DevExpress.XtraGrid.GridControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.layoutControlGroupFormaRecebimento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlEmpresa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdFormaRecebimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.beItemCarregamento = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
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
        CType(Me.grdViewFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.layoutControlGroupFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdFormaRecebimento, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.NavBarControl1.TabIndex = 0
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
        Me.cboFiltrar.Location = New System.Drawing.Point(1, 3)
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
        Me.NavBarGroup1.LargeImage = CType(resources.GetObject("NavBarGroup1.LargeImage"), System.Drawing.Image)
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'grdViewFormaRecebimento
        '
        Me.grdViewFormaRecebimento.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldescricao, Me.coltipo, Me.coldias, Me.coldesconto, Me.colnome_operador, Me.coldatahora, Me.colplano1despesa, Me.colplano2despesa, Me.colplano3despesa, Me.colplano4despesa, Me.colplano1, Me.colplano2, Me.colplano3, Me.colplano4, Me.colobservacao, Me.banco, Me.codigoexterno})
        Me.grdViewFormaRecebimento.GridControl = Me.grdControlFormaRecebimento
        Me.grdViewFormaRecebimento.GroupCount = 1
        Me.grdViewFormaRecebimento.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.grdViewFormaRecebimento.Name = "grdViewFormaRecebimento"
        Me.grdViewFormaRecebimento.OptionsView.ColumnAutoWidth = False
        Me.grdViewFormaRecebimento.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.coltipo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'coldescricao
        '
        Me.coldescricao.Caption = "Descrição"
        Me.coldescricao.FieldName = "descricao"
        Me.coldescricao.Name = "coldescricao"
        Me.coldescricao.OptionsColumn.AllowEdit = False
        Me.coldescricao.Visible = True
        Me.coldescricao.VisibleIndex = 0
        Me.coldescricao.Width = 80
        '
        'coltipo
        '
        Me.coltipo.Caption = "Tipo"
        Me.coltipo.FieldName = "tipo"
        Me.coltipo.Name = "coltipo"
        Me.coltipo.OptionsColumn.AllowEdit = False
        Me.coltipo.Visible = True
        Me.coltipo.VisibleIndex = 1
        '
        'coldias
        '
        Me.coldias.Caption = "Dias"
        Me.coldias.FieldName = "dias"
        Me.coldias.Name = "coldias"
        Me.coldias.OptionsColumn.AllowEdit = False
        Me.coldias.Visible = True
        Me.coldias.VisibleIndex = 1
        Me.coldias.Width = 34
        '
        'coldesconto
        '
        Me.coldesconto.Caption = "Desconto %"
        Me.coldesconto.DisplayFormat.FormatString = "0.00"
        Me.coldesconto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coldesconto.FieldName = "desconto"
        Me.coldesconto.Name = "coldesconto"
        Me.coldesconto.OptionsColumn.AllowEdit = False
        Me.coldesconto.Visible = True
        Me.coldesconto.VisibleIndex = 2
        Me.coldesconto.Width = 68
        '
        'colnome_operador
        '
        Me.colnome_operador.Caption = "Operador da Atualização"
        Me.colnome_operador.FieldName = "nome_operador"
        Me.colnome_operador.Name = "colnome_operador"
        Me.colnome_operador.OptionsColumn.AllowEdit = False
        Me.colnome_operador.Visible = True
        Me.colnome_operador.VisibleIndex = 3
        Me.colnome_operador.Width = 128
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
        Me.coldatahora.Width = 105
        '
        'colplano1despesa
        '
        Me.colplano1despesa.Caption = "Plano 1 Despesa"
        Me.colplano1despesa.FieldName = "plano1desconto"
        Me.colplano1despesa.Name = "colplano1despesa"
        Me.colplano1despesa.Visible = True
        Me.colplano1despesa.VisibleIndex = 5
        Me.colplano1despesa.Width = 88
        '
        'colplano2despesa
        '
        Me.colplano2despesa.Caption = "Plano 2 Despesa"
        Me.colplano2despesa.FieldName = "plano2desconto"
        Me.colplano2despesa.Name = "colplano2despesa"
        Me.colplano2despesa.Visible = True
        Me.colplano2despesa.VisibleIndex = 6
        Me.colplano2despesa.Width = 88
        '
        'colplano3despesa
        '
        Me.colplano3despesa.Caption = "Plano 3 Despesa"
        Me.colplano3despesa.FieldName = "plano3desconto"
        Me.colplano3despesa.Name = "colplano3despesa"
        Me.colplano3despesa.Visible = True
        Me.colplano3despesa.VisibleIndex = 7
        Me.colplano3despesa.Width = 88
        '
        'colplano4despesa
        '
        Me.colplano4despesa.Caption = "Plano 4 Despesa"
        Me.colplano4despesa.FieldName = "plano4desconto"
        Me.colplano4despesa.Name = "colplano4despesa"
        Me.colplano4despesa.Visible = True
        Me.colplano4despesa.VisibleIndex = 8
        Me.colplano4despesa.Width = 88
        '
        'colplano1
        '
        Me.colplano1.Caption = "Plano 1 Receita"
        Me.colplano1.FieldName = "plano1"
        Me.colplano1.Name = "colplano1"
        Me.colplano1.OptionsColumn.AllowEdit = False
        Me.colplano1.Visible = True
        Me.colplano1.VisibleIndex = 9
        Me.colplano1.Width = 44
        '
        'colplano2
        '
        Me.colplano2.Caption = "Plano 2 Receita"
        Me.colplano2.FieldName = "plano2"
        Me.colplano2.Name = "colplano2"
        Me.colplano2.OptionsColumn.AllowEdit = False
        Me.colplano2.Visible = True
        Me.colplano2.VisibleIndex = 10
        Me.colplano2.Width = 56
        '
        'colplano3
        '
        Me.colplano3.Caption = "Plano 3 Receita"
        Me.colplano3.FieldName = "plano3"
        Me.colplano3.Name = "colplano3"
        Me.colplano3.OptionsColumn.AllowEdit = False
        Me.colplano3.Visible = True
        Me.colplano3.VisibleIndex = 11
        Me.colplano3.Width = 44
        '
        'colplano4
        '
        Me.colplano4.Caption = "Plano 4 Receita"
        Me.colplano4.FieldName = "plano4"
        Me.colplano4.Name = "colplano4"
        Me.colplano4.OptionsColumn.AllowEdit = False
        Me.colplano4.Visible = True
        Me.colplano4.VisibleIndex = 12
        Me.colplano4.Width = 44
        '
        'colobservacao
        '
        Me.colobservacao.Caption = "Observações"
        Me.colobservacao.FieldName = "observacao"
        Me.colobservacao.Name = "colobservacao"
        Me.colobservacao.OptionsColumn.AllowEdit = False
        Me.colobservacao.Visible = True
        Me.colobservacao.VisibleIndex = 13
        Me.colobservacao.Width = 77
        '
        'banco
        '
        Me.banco.Caption = "Banco"
        Me.banco.FieldName = "banco"
        Me.banco.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.banco.Name = "banco"
        Me.banco.Visible = True
        Me.banco.VisibleIndex = 14
        Me.banco.Width = 38
        '
        'codigoexterno
        '
        Me.codigoexterno.Caption = "Código Externo"
        Me.codigoexterno.FieldName = "codigo_externo"
        Me.codigoexterno.Name = "codigoexterno"
        Me.codigoexterno.Visible = True
        Me.codigoexterno.VisibleIndex = 15
        Me.codigoexterno.Width = 83
        '
        'grdControlFormaRecebimento
        '
        Me.grdControlFormaRecebimento.DataMember = "gw_formas_recebimento"
        Me.grdControlFormaRecebimento.Location = New System.Drawing.Point(244, 2)
        Me.grdControlFormaRecebimento.MainView = Me.grdViewFormaRecebimento
        Me.grdControlFormaRecebimento.Name = "grdControlFormaRecebimento"
        Me.grdControlFormaRecebimento.Size = New System.Drawing.Size(762, 586)
        Me.grdControlFormaRecebimento.TabIndex = 1
        Me.grdControlFormaRecebimento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFormaRecebimento})
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.NavBarControl1)
        Me.LayoutControl1.Controls.Add(Me.grdControlFormaRecebimento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.layoutControlGroupFormaRecebimento
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 25
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'layoutControlGroupFormaRecebimento
        '
        Me.layoutControlGroupFormaRecebimento.CustomizationFormText = "layoutControlGroupFormaRecebimento"
        Me.layoutControlGroupFormaRecebimento.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupFormaRecebimento.GroupBordersVisible = False
        Me.layoutControlGroupFormaRecebimento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlEmpresa, Me.layoutControlItemgrdFormaRecebimento})
        Me.layoutControlGroupFormaRecebimento.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupFormaRecebimento.Name = "layoutControlGroupFormaRecebimento"
        Me.layoutControlGroupFormaRecebimento.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupFormaRecebimento.Size = New System.Drawing.Size(1008, 590)
        Me.layoutControlGroupFormaRecebimento.Text = "layoutControlGroupFormaRecebimento"
        Me.layoutControlGroupFormaRecebimento.TextVisible = False
        '
        'layoutControlItemgrdControlEmpresa
        '
        Me.layoutControlItemgrdControlEmpresa.Control = Me.NavBarControl1
        Me.layoutControlItemgrdControlEmpresa.CustomizationFormText = "layoutControlItemgrdControlEmpresa"
        Me.layoutControlItemgrdControlEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlEmpresa.MaxSize = New System.Drawing.Size(242, 0)
        Me.layoutControlItemgrdControlEmpresa.MinSize = New System.Drawing.Size(240, 14)
        Me.layoutControlItemgrdControlEmpresa.Name = "layoutControlItemgrdControlEmpresa"
        Me.layoutControlItemgrdControlEmpresa.Size = New System.Drawing.Size(242, 590)
        Me.layoutControlItemgrdControlEmpresa.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemgrdControlEmpresa.Text = "layoutControlItemgrdControlEmpresa"
        Me.layoutControlItemgrdControlEmpresa.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlEmpresa.TextToControlDistance = 0
        Me.layoutControlItemgrdControlEmpresa.TextVisible = False
        '
        'layoutControlItemgrdFormaRecebimento
        '
        Me.layoutControlItemgrdFormaRecebimento.Control = Me.grdControlFormaRecebimento
        Me.layoutControlItemgrdFormaRecebimento.CustomizationFormText = "grdFormaRecebimento"
        Me.layoutControlItemgrdFormaRecebimento.Location = New System.Drawing.Point(242, 0)
        Me.layoutControlItemgrdFormaRecebimento.Name = "layoutControlItemgrdFormaRecebimento"
        Me.layoutControlItemgrdFormaRecebimento.Size = New System.Drawing.Size(766, 590)
        Me.layoutControlItemgrdFormaRecebimento.Text = "grdFormaRecebimento"
        Me.layoutControlItemgrdFormaRecebimento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdFormaRecebimento.TextToControlDistance = 0
        Me.layoutControlItemgrdFormaRecebimento.TextVisible = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGerar, Me.btnImprimir, Me.btnExpandir, Me.btnContrair, Me.btnVoltar, Me.bsItemGw, Me.beItemCarregamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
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
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupGerar, Me.rpGroupImprimir, Me.rpGroupExpandir, Me.rpGroupContrair, Me.rpGroupVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operação"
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
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_relatorio_formaRecebimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_relatorio_formaRecebimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatório de Formas de Recebimentos"
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        CType(Me.grdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        CType(Me.grdViewFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.layoutControlGroupFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdFormaRecebimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer3 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlFormaRecebimento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFormaRecebimento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldescricao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldias As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnome_operador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colobservacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldatahora As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents layoutControlGroupFormaRecebimento As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemgrdControlEmpresa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemgrdFormaRecebimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContrair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupGerar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupExpandir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupContrair As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents beItemCarregamento As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents colplano1despesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano2despesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano3despesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colplano4despesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents banco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents codigoexterno As DevExpress.XtraGrid.Columns.GridColumn
End Class
