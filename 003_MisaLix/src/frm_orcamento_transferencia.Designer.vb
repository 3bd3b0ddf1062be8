Partial Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_orcamento_transferencia))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFinalizarLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultarVisualizarOrcamentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandirGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrairGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCancelarTodosLancamentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarregaOrcamentoPendente = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimeSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCarregarProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCarregaOrcamentoPendente = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFinalizaTransferencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoOcultarOrcamentos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImprimeSolicitacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCancelarLancamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCancelarTodosLancamentos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoExcluirLancamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoCarregarProdutos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEstoqueOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFinalizarOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tabcontrol = New DevExpress.XtraTab.XtraTabControl()
        Me.abaPendente = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOrcamentoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaSolicitacoes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaLancamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblQtdLancada = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasiaEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroLancamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblQtdTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.lblFator = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstoque = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDataOperacao = New DevExpress.XtraEditors.DateEdit()
        Me.optEstoque = New DevExpress.XtraEditors.RadioGroup()
        Me.grdControlProdutoLancamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoLancamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.cmbSubEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.lblDataOrcamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroOrcamento = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaFinalizados = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlOrcamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlDetalhes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDetalhes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFinalizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFinalizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaResumo = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.optOpcaoVisualizacao = New DevExpress.XtraEditors.RadioGroup()
        Me.grdControlResumo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResumo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOrcamentoResumo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentoResumo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOrcamentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grupoLancamentoFinalizado = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnImprimeFinalizados = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabcontrol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabcontrol.SuspendLayout()
        Me.abaPendente.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaSolicitacoes.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaLancamento.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCodigoEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataOperacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaFinalizados.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDetalhes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDetalhes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFinalizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFinalizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaResumo.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.optOpcaoVisualizacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentoResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentoResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.lblEmpresa, Me.btnFinalizarLancamento, Me.btnOcultarVisualizarOrcamentos, Me.btnExpandirGrupos, Me.BarButtonItem3, Me.btnContrairGrupos, Me.btnImprimir, Me.btnCancelarLancamento, Me.btnCancelarTodosLancamentos, Me.btnCarregaOrcamentoPendente, Me.btnExcluirLancamento, Me.btnVoltar, Me.btnCadastroEstoque, Me.btnImprimeSolicitacao, Me.btnCarregarProdutos, Me.btnFinalizarOrcamento, Me.btnImprimeFinalizados})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 20
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1358, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 3
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnFinalizarLancamento
        '
        Me.btnFinalizarLancamento.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento(F5)"
        Me.btnFinalizarLancamento.Glyph = CType(resources.GetObject("btnFinalizarLancamento.Glyph"), System.Drawing.Image)
        Me.btnFinalizarLancamento.Id = 4
        Me.btnFinalizarLancamento.LargeGlyph = CType(resources.GetObject("btnFinalizarLancamento.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarLancamento.Name = "btnFinalizarLancamento"
        '
        'btnOcultarVisualizarOrcamentos
        '
        Me.btnOcultarVisualizarOrcamentos.Caption = "Ocultar/Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamentos"
        Me.btnOcultarVisualizarOrcamentos.Glyph = CType(resources.GetObject("btnOcultarVisualizarOrcamentos.Glyph"), System.Drawing.Image)
        Me.btnOcultarVisualizarOrcamentos.Id = 5
        Me.btnOcultarVisualizarOrcamentos.LargeGlyph = CType(resources.GetObject("btnOcultarVisualizarOrcamentos.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultarVisualizarOrcamentos.Name = "btnOcultarVisualizarOrcamentos"
        '
        'btnExpandirGrupos
        '
        Me.btnExpandirGrupos.Caption = "Expandir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grupos"
        Me.btnExpandirGrupos.Glyph = CType(resources.GetObject("btnExpandirGrupos.Glyph"), System.Drawing.Image)
        Me.btnExpandirGrupos.Id = 6
        Me.btnExpandirGrupos.LargeGlyph = CType(resources.GetObject("btnExpandirGrupos.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandirGrupos.Name = "btnExpandirGrupos"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Contrair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grupos"
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'btnContrairGrupos
        '
        Me.btnContrairGrupos.Caption = "Contrair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grupos"
        Me.btnContrairGrupos.Glyph = CType(resources.GetObject("btnContrairGrupos.Glyph"), System.Drawing.Image)
        Me.btnContrairGrupos.Id = 8
        Me.btnContrairGrupos.LargeGlyph = CType(resources.GetObject("btnContrairGrupos.LargeGlyph"), System.Drawing.Image)
        Me.btnContrairGrupos.Name = "btnContrairGrupos"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resumo"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 9
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnCancelarLancamento
        '
        Me.btnCancelarLancamento.Caption = "Cancelar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento"
        Me.btnCancelarLancamento.Glyph = CType(resources.GetObject("btnCancelarLancamento.Glyph"), System.Drawing.Image)
        Me.btnCancelarLancamento.Id = 10
        Me.btnCancelarLancamento.LargeGlyph = CType(resources.GetObject("btnCancelarLancamento.LargeGlyph"), System.Drawing.Image)
        Me.btnCancelarLancamento.Name = "btnCancelarLancamento"
        '
        'btnCancelarTodosLancamentos
        '
        Me.btnCancelarTodosLancamentos.Caption = "Cancelar Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamentos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCancelarTodosLancamentos.Glyph = CType(resources.GetObject("btnCancelarTodosLancamentos.Glyph"), System.Drawing.Image)
        Me.btnCancelarTodosLancamentos.Id = 11
        Me.btnCancelarTodosLancamentos.LargeGlyph = CType(resources.GetObject("btnCancelarTodosLancamentos.LargeGlyph"), System.Drawing.Image)
        Me.btnCancelarTodosLancamentos.Name = "btnCancelarTodosLancamentos"
        '
        'btnCarregaOrcamentoPendente
        '
        Me.btnCarregaOrcamentoPendente.Caption = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnCarregaOrcamentoPendente.Glyph = CType(resources.GetObject("btnCarregaOrcamentoPendente.Glyph"), System.Drawing.Image)
        Me.btnCarregaOrcamentoPendente.Id = 12
        Me.btnCarregaOrcamentoPendente.LargeGlyph = CType(resources.GetObject("btnCarregaOrcamentoPendente.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregaOrcamentoPendente.Name = "btnCarregaOrcamentoPendente"
        '
        'btnExcluirLancamento
        '
        Me.btnExcluirLancamento.Caption = "Excluir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento"
        Me.btnExcluirLancamento.Glyph = CType(resources.GetObject("btnExcluirLancamento.Glyph"), System.Drawing.Image)
        Me.btnExcluirLancamento.Id = 13
        Me.btnExcluirLancamento.LargeGlyph = CType(resources.GetObject("btnExcluirLancamento.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirLancamento.Name = "btnExcluirLancamento"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 14
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnCadastroEstoque
        '
        Me.btnCadastroEstoque.Caption = "Estoque" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnCadastroEstoque.Glyph = CType(resources.GetObject("btnCadastroEstoque.Glyph"), System.Drawing.Image)
        Me.btnCadastroEstoque.Id = 15
        Me.btnCadastroEstoque.LargeGlyph = CType(resources.GetObject("btnCadastroEstoque.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroEstoque.Name = "btnCadastroEstoque"
        '
        'btnImprimeSolicitacao
        '
        Me.btnImprimeSolicitacao.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Solicitação"
        Me.btnImprimeSolicitacao.Glyph = CType(resources.GetObject("btnImprimeSolicitacao.Glyph"), System.Drawing.Image)
        Me.btnImprimeSolicitacao.Id = 16
        Me.btnImprimeSolicitacao.LargeGlyph = CType(resources.GetObject("btnImprimeSolicitacao.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimeSolicitacao.Name = "btnImprimeSolicitacao"
        '
        'btnCarregarProdutos
        '
        Me.btnCarregarProdutos.Caption = "Carregar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos"
        Me.btnCarregarProdutos.Glyph = CType(resources.GetObject("btnCarregarProdutos.Glyph"), System.Drawing.Image)
        Me.btnCarregarProdutos.Id = 17
        Me.btnCarregarProdutos.LargeGlyph = CType(resources.GetObject("btnCarregarProdutos.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregarProdutos.Name = "btnCarregarProdutos"
        '
        'btnFinalizarOrcamento
        '
        Me.btnFinalizarOrcamento.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnFinalizarOrcamento.Glyph = CType(resources.GetObject("btnFinalizarOrcamento.Glyph"), System.Drawing.Image)
        Me.btnFinalizarOrcamento.Id = 18
        Me.btnFinalizarOrcamento.LargeGlyph = CType(resources.GetObject("btnFinalizarOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarOrcamento.Name = "btnFinalizarOrcamento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.grupoCarregaOrcamentoPendente, Me.grupoFinalizaTransferencia, Me.grupoOcultarOrcamentos, Me.grupoExpandir, Me.grupoContrair, Me.grupoImprimeSolicitacao, Me.grupoImprimir, Me.grupoLancamentoFinalizado, Me.grupoCancelarLancamento, Me.grupoCancelarTodosLancamentos, Me.grupoExcluirLancamento, Me.grupoCarregarProdutos, Me.grupoEstoqueOrcamento, Me.grupoFinalizarOrcamento, Me.RibbonPageGroup3})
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
        'grupoCarregaOrcamentoPendente
        '
        Me.grupoCarregaOrcamentoPendente.AllowTextClipping = False
        Me.grupoCarregaOrcamentoPendente.ItemLinks.Add(Me.btnCarregaOrcamentoPendente)
        Me.grupoCarregaOrcamentoPendente.Name = "grupoCarregaOrcamentoPendente"
        Me.grupoCarregaOrcamentoPendente.ShowCaptionButton = False
        Me.grupoCarregaOrcamentoPendente.Visible = False
        '
        'grupoFinalizaTransferencia
        '
        Me.grupoFinalizaTransferencia.AllowTextClipping = False
        Me.grupoFinalizaTransferencia.ItemLinks.Add(Me.btnFinalizarLancamento)
        Me.grupoFinalizaTransferencia.Name = "grupoFinalizaTransferencia"
        Me.grupoFinalizaTransferencia.ShowCaptionButton = False
        Me.grupoFinalizaTransferencia.Visible = False
        '
        'grupoOcultarOrcamentos
        '
        Me.grupoOcultarOrcamentos.AllowTextClipping = False
        Me.grupoOcultarOrcamentos.ItemLinks.Add(Me.btnOcultarVisualizarOrcamentos)
        Me.grupoOcultarOrcamentos.Name = "grupoOcultarOrcamentos"
        Me.grupoOcultarOrcamentos.ShowCaptionButton = False
        Me.grupoOcultarOrcamentos.Visible = False
        '
        'grupoExpandir
        '
        Me.grupoExpandir.AllowTextClipping = False
        Me.grupoExpandir.ItemLinks.Add(Me.btnExpandirGrupos)
        Me.grupoExpandir.Name = "grupoExpandir"
        Me.grupoExpandir.ShowCaptionButton = False
        Me.grupoExpandir.Visible = False
        '
        'grupoContrair
        '
        Me.grupoContrair.AllowTextClipping = False
        Me.grupoContrair.ItemLinks.Add(Me.btnContrairGrupos)
        Me.grupoContrair.Name = "grupoContrair"
        Me.grupoContrair.ShowCaptionButton = False
        Me.grupoContrair.Visible = False
        '
        'grupoImprimeSolicitacao
        '
        Me.grupoImprimeSolicitacao.AllowTextClipping = False
        Me.grupoImprimeSolicitacao.ItemLinks.Add(Me.btnImprimeSolicitacao)
        Me.grupoImprimeSolicitacao.Name = "grupoImprimeSolicitacao"
        Me.grupoImprimeSolicitacao.ShowCaptionButton = False
        Me.grupoImprimeSolicitacao.Visible = False
        '
        'grupoImprimir
        '
        Me.grupoImprimir.AllowTextClipping = False
        Me.grupoImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.grupoImprimir.Name = "grupoImprimir"
        Me.grupoImprimir.ShowCaptionButton = False
        Me.grupoImprimir.Visible = False
        '
        'grupoCancelarLancamento
        '
        Me.grupoCancelarLancamento.AllowTextClipping = False
        Me.grupoCancelarLancamento.ItemLinks.Add(Me.btnCancelarLancamento)
        Me.grupoCancelarLancamento.Name = "grupoCancelarLancamento"
        Me.grupoCancelarLancamento.ShowCaptionButton = False
        Me.grupoCancelarLancamento.Visible = False
        '
        'grupoCancelarTodosLancamentos
        '
        Me.grupoCancelarTodosLancamentos.AllowTextClipping = False
        Me.grupoCancelarTodosLancamentos.ItemLinks.Add(Me.btnCancelarTodosLancamentos)
        Me.grupoCancelarTodosLancamentos.Name = "grupoCancelarTodosLancamentos"
        Me.grupoCancelarTodosLancamentos.ShowCaptionButton = False
        Me.grupoCancelarTodosLancamentos.Visible = False
        '
        'grupoExcluirLancamento
        '
        Me.grupoExcluirLancamento.AllowTextClipping = False
        Me.grupoExcluirLancamento.ItemLinks.Add(Me.btnExcluirLancamento)
        Me.grupoExcluirLancamento.Name = "grupoExcluirLancamento"
        Me.grupoExcluirLancamento.ShowCaptionButton = False
        Me.grupoExcluirLancamento.Visible = False
        '
        'grupoCarregarProdutos
        '
        Me.grupoCarregarProdutos.AllowTextClipping = False
        Me.grupoCarregarProdutos.ItemLinks.Add(Me.btnCarregarProdutos)
        Me.grupoCarregarProdutos.Name = "grupoCarregarProdutos"
        Me.grupoCarregarProdutos.ShowCaptionButton = False
        Me.grupoCarregarProdutos.Visible = False
        '
        'grupoEstoqueOrcamento
        '
        Me.grupoEstoqueOrcamento.AllowTextClipping = False
        Me.grupoEstoqueOrcamento.ItemLinks.Add(Me.btnCadastroEstoque)
        Me.grupoEstoqueOrcamento.Name = "grupoEstoqueOrcamento"
        Me.grupoEstoqueOrcamento.ShowCaptionButton = False
        '
        'grupoFinalizarOrcamento
        '
        Me.grupoFinalizarOrcamento.AllowTextClipping = False
        Me.grupoFinalizarOrcamento.ItemLinks.Add(Me.btnFinalizarOrcamento)
        Me.grupoFinalizarOrcamento.Name = "grupoFinalizarOrcamento"
        Me.grupoFinalizarOrcamento.ShowCaptionButton = False
        Me.grupoFinalizarOrcamento.Visible = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1358, 25)
        '
        'tabcontrol
        '
        Me.tabcontrol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabcontrol.Location = New System.Drawing.Point(0, 115)
        Me.tabcontrol.Name = "tabcontrol"
        Me.tabcontrol.SelectedTabPage = Me.abaPendente
        Me.tabcontrol.Size = New System.Drawing.Size(1358, 522)
        Me.tabcontrol.TabIndex = 5
        Me.tabcontrol.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.abaPendente, Me.abaSolicitacoes, Me.abaLancamento, Me.abaFinalizados, Me.abaResumo})
        '
        'abaPendente
        '
        Me.abaPendente.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaPendente.Appearance.HeaderActive.Options.UseFont = True
        Me.abaPendente.Controls.Add(Me.LayoutControl4)
        Me.abaPendente.Name = "abaPendente"
        Me.abaPendente.Size = New System.Drawing.Size(1352, 494)
        Me.abaPendente.Text = "Pendente"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlProdutosPendentes)
        Me.LayoutControl4.Controls.Add(Me.grdControlOrcamentoPendente)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl4.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl4.Root = Me.LayoutControlGroup5
        Me.LayoutControl4.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlProdutosPendentes
        '
        Me.grdControlProdutosPendentes.Location = New System.Drawing.Point(2, 237)
        Me.grdControlProdutosPendentes.MainView = Me.grdViewProdutosPendentes
        Me.grdControlProdutosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosPendentes.Name = "grdControlProdutosPendentes"
        Me.grdControlProdutosPendentes.Size = New System.Drawing.Size(1348, 255)
        Me.grdControlProdutosPendentes.TabIndex = 5
        Me.grdControlProdutosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPendentes})
        '
        'grdViewProdutosPendentes
        '
        Me.grdViewProdutosPendentes.GridControl = Me.grdControlProdutosPendentes
        Me.grdViewProdutosPendentes.Name = "grdViewProdutosPendentes"
        '
        'grdControlOrcamentoPendente
        '
        Me.grdControlOrcamentoPendente.Location = New System.Drawing.Point(2, 18)
        Me.grdControlOrcamentoPendente.MainView = Me.grdViewOrcamentoPendente
        Me.grdControlOrcamentoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentoPendente.Name = "grdControlOrcamentoPendente"
        Me.grdControlOrcamentoPendente.Size = New System.Drawing.Size(1348, 199)
        Me.grdControlOrcamentoPendente.TabIndex = 4
        Me.grdControlOrcamentoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentoPendente})
        '
        'grdViewOrcamentoPendente
        '
        Me.grdViewOrcamentoPendente.GridControl = Me.grdControlOrcamentoPendente
        Me.grdViewOrcamentoPendente.Name = "grdViewOrcamentoPendente"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup5.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlOrcamentoPendente
        Me.LayoutControlItem25.CustomizationFormText = "Orçamento Pendetes"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(1352, 219)
        Me.LayoutControlItem25.Text = "Orçamento Pendetes"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(329, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.grdControlProdutosPendentes
        Me.LayoutControlItem26.CustomizationFormText = "Produtos"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(1352, 275)
        Me.LayoutControlItem26.Text = "Lançamentos (Enter ou Duplo Click - Carrega Lançamento)"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(329, 13)
        '
        'abaSolicitacoes
        '
        Me.abaSolicitacoes.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaSolicitacoes.Appearance.HeaderActive.Options.UseFont = True
        Me.abaSolicitacoes.Controls.Add(Me.LayoutControl5)
        Me.abaSolicitacoes.Name = "abaSolicitacoes"
        Me.abaSolicitacoes.Size = New System.Drawing.Size(1352, 494)
        Me.abaSolicitacoes.Text = "Solicitações"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.grdControlProdutosSolicitacaoPendente)
        Me.LayoutControl5.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl5.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl5.Root = Me.LayoutControlGroup6
        Me.LayoutControl5.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControl5.TabIndex = 0
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlProdutosSolicitacaoPendente
        '
        Me.grdControlProdutosSolicitacaoPendente.Location = New System.Drawing.Point(2, 280)
        Me.grdControlProdutosSolicitacaoPendente.MainView = Me.grdViewProdutosSolicitacaoPendente
        Me.grdControlProdutosSolicitacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacaoPendente.Name = "grdControlProdutosSolicitacaoPendente"
        Me.grdControlProdutosSolicitacaoPendente.Size = New System.Drawing.Size(1348, 212)
        Me.grdControlProdutosSolicitacaoPendente.TabIndex = 5
        Me.grdControlProdutosSolicitacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacaoPendente})
        '
        'grdViewProdutosSolicitacaoPendente
        '
        Me.grdViewProdutosSolicitacaoPendente.GridControl = Me.grdControlProdutosSolicitacaoPendente
        Me.grdViewProdutosSolicitacaoPendente.Name = "grdViewProdutosSolicitacaoPendente"
        '
        'grdControlSolicitacoesPendentes
        '
        Me.grdControlSolicitacoesPendentes.Location = New System.Drawing.Point(2, 18)
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Size = New System.Drawing.Size(1348, 242)
        Me.grdControlSolicitacoesPendentes.TabIndex = 4
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        '
        'grdViewSolicitacoesPendentes
        '
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem32})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem29.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem29.Control = Me.grdControlSolicitacoesPendentes
        Me.LayoutControlItem29.CustomizationFormText = "Solicitações"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(1352, 262)
        Me.LayoutControlItem29.Text = "Solicitações (Duplo Clck = Carrega Solicitação)"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(262, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem32.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem32.Control = Me.grdControlProdutosSolicitacaoPendente
        Me.LayoutControlItem32.CustomizationFormText = "Produtos"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 262)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(1352, 232)
        Me.LayoutControlItem32.Text = "Produtos"
        Me.LayoutControlItem32.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(262, 13)
        '
        'abaLancamento
        '
        Me.abaLancamento.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaLancamento.Appearance.HeaderActive.Options.UseFont = True
        Me.abaLancamento.Controls.Add(Me.LayoutControl1)
        Me.abaLancamento.Name = "abaLancamento"
        Me.abaLancamento.Size = New System.Drawing.Size(1352, 494)
        Me.abaLancamento.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.lblQtdLancada)
        Me.LayoutControl1.Controls.Add(Me.lblFantasiaEmpresa)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoEmpresa)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroLancamento)
        Me.LayoutControl1.Controls.Add(Me.lblValorUnitario)
        Me.LayoutControl1.Controls.Add(Me.lblUndVenda)
        Me.LayoutControl1.Controls.Add(Me.lblQtdTotal)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.lblFator)
        Me.LayoutControl1.Controls.Add(Me.lblUndCompra)
        Me.LayoutControl1.Controls.Add(Me.lblEstoque)
        Me.LayoutControl1.Controls.Add(Me.dtpDataOperacao)
        Me.LayoutControl1.Controls.Add(Me.optEstoque)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutoLancamento)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.cmbSubEstoque)
        Me.LayoutControl1.Controls.Add(Me.txtSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.lblDataOrcamento)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroOrcamento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblQtdLancada
        '
        Me.lblQtdLancada.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdLancada.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblQtdLancada.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblQtdLancada.Location = New System.Drawing.Point(1274, 142)
        Me.lblQtdLancada.Name = "lblQtdLancada"
        Me.lblQtdLancada.Size = New System.Drawing.Size(70, 20)
        Me.lblQtdLancada.TabIndex = 26
        '
        'lblFantasiaEmpresa
        '
        Me.lblFantasiaEmpresa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasiaEmpresa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasiaEmpresa.Location = New System.Drawing.Point(470, 102)
        Me.lblFantasiaEmpresa.Name = "lblFantasiaEmpresa"
        Me.lblFantasiaEmpresa.Size = New System.Drawing.Size(690, 20)
        Me.lblFantasiaEmpresa.TabIndex = 25
        '
        'txtCodigoEmpresa
        '
        Me.txtCodigoEmpresa.EnterMoveNextControl = True
        Me.txtCodigoEmpresa.Location = New System.Drawing.Point(346, 102)
        Me.txtCodigoEmpresa.MenuManager = Me.RibbonControl1
        Me.txtCodigoEmpresa.Name = "txtCodigoEmpresa"
        Me.txtCodigoEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoEmpresa.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoEmpresa.TabIndex = 5
        '
        'lblNumeroLancamento
        '
        Me.lblNumeroLancamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroLancamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblNumeroLancamento.Location = New System.Drawing.Point(5, 40)
        Me.lblNumeroLancamento.Name = "lblNumeroLancamento"
        Me.lblNumeroLancamento.Size = New System.Drawing.Size(98, 20)
        Me.lblNumeroLancamento.TabIndex = 23
        '
        'lblValorUnitario
        '
        Me.lblValorUnitario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorUnitario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorUnitario.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorUnitario.Location = New System.Drawing.Point(662, 142)
        Me.lblValorUnitario.Name = "lblValorUnitario"
        Me.lblValorUnitario.Size = New System.Drawing.Size(80, 20)
        Me.lblValorUnitario.TabIndex = 22
        '
        'lblUndVenda
        '
        Me.lblUndVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndVenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUndVenda.Location = New System.Drawing.Point(1116, 142)
        Me.lblUndVenda.Name = "lblUndVenda"
        Me.lblUndVenda.Size = New System.Drawing.Size(70, 20)
        Me.lblUndVenda.TabIndex = 21
        '
        'lblQtdTotal
        '
        Me.lblQtdTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblQtdTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblQtdTotal.Location = New System.Drawing.Point(1190, 142)
        Me.lblQtdTotal.Name = "lblQtdTotal"
        Me.lblQtdTotal.Size = New System.Drawing.Size(80, 20)
        Me.lblQtdTotal.TabIndex = 20
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(1032, 142)
        Me.txtQtdVenda.MenuManager = Me.RibbonControl1
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdVenda.Size = New System.Drawing.Size(80, 20)
        Me.txtQtdVenda.TabIndex = 9
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(864, 142)
        Me.txtQtdCompra.MenuManager = Me.RibbonControl1
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Size = New System.Drawing.Size(80, 20)
        Me.txtQtdCompra.TabIndex = 8
        '
        'lblFator
        '
        Me.lblFator.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFator.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFator.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFator.Location = New System.Drawing.Point(746, 142)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Size = New System.Drawing.Size(40, 20)
        Me.lblFator.TabIndex = 17
        '
        'lblUndCompra
        '
        Me.lblUndCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUndCompra.Location = New System.Drawing.Point(948, 142)
        Me.lblUndCompra.Name = "lblUndCompra"
        Me.lblUndCompra.Size = New System.Drawing.Size(80, 20)
        Me.lblUndCompra.TabIndex = 16
        '
        'lblEstoque
        '
        Me.lblEstoque.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEstoque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblEstoque.Location = New System.Drawing.Point(790, 142)
        Me.lblEstoque.Name = "lblEstoque"
        Me.lblEstoque.Size = New System.Drawing.Size(70, 20)
        Me.lblEstoque.TabIndex = 15
        '
        'dtpDataOperacao
        '
        Me.dtpDataOperacao.EditValue = New Date(2017, 1, 3, 12, 37, 48, 736)
        Me.dtpDataOperacao.EnterMoveNextControl = True
        Me.dtpDataOperacao.Location = New System.Drawing.Point(1237, 40)
        Me.dtpDataOperacao.MenuManager = Me.RibbonControl1
        Me.dtpDataOperacao.Name = "dtpDataOperacao"
        Me.dtpDataOperacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataOperacao.Properties.Appearance.Options.UseFont = True
        Me.dtpDataOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataOperacao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataOperacao.Size = New System.Drawing.Size(110, 20)
        Me.dtpDataOperacao.TabIndex = 2
        '
        'optEstoque
        '
        Me.optEstoque.EnterMoveNextControl = True
        Me.optEstoque.Location = New System.Drawing.Point(8, 102)
        Me.optEstoque.MenuManager = Me.RibbonControl1
        Me.optEstoque.Name = "optEstoque"
        Me.optEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEstoque.Properties.Appearance.Options.UseFont = True
        Me.optEstoque.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Entrada"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Saída")})
        Me.optEstoque.Size = New System.Drawing.Size(150, 20)
        Me.optEstoque.TabIndex = 3
        '
        'grdControlProdutoLancamento
        '
        Me.grdControlProdutoLancamento.Location = New System.Drawing.Point(11, 188)
        Me.grdControlProdutoLancamento.MainView = Me.grdViewProdutoLancamento
        Me.grdControlProdutoLancamento.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoLancamento.Name = "grdControlProdutoLancamento"
        Me.grdControlProdutoLancamento.Size = New System.Drawing.Size(1330, 295)
        Me.grdControlProdutoLancamento.TabIndex = 12
        Me.grdControlProdutoLancamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoLancamento})
        '
        'grdViewProdutoLancamento
        '
        Me.grdViewProdutoLancamento.GridControl = Me.grdControlProdutoLancamento
        Me.grdViewProdutoLancamento.Name = "grdViewProdutoLancamento"
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(92, 142)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(566, 20)
        Me.lblDescricaoProduto.TabIndex = 11
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.Location = New System.Drawing.Point(8, 142)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoProduto.TabIndex = 7
        '
        'cmbSubEstoque
        '
        Me.cmbSubEstoque.EnterMoveNextControl = True
        Me.cmbSubEstoque.Location = New System.Drawing.Point(162, 102)
        Me.cmbSubEstoque.MenuManager = Me.RibbonControl1
        Me.cmbSubEstoque.Name = "cmbSubEstoque"
        Me.cmbSubEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSubEstoque.Properties.Appearance.Options.UseFont = True
        Me.cmbSubEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSubEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSubEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSubEstoque.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSubEstoque.Size = New System.Drawing.Size(180, 20)
        Me.cmbSubEstoque.TabIndex = 4
        '
        'txtSetorEstoque
        '
        Me.txtSetorEstoque.EnterMoveNextControl = True
        Me.txtSetorEstoque.Location = New System.Drawing.Point(1164, 102)
        Me.txtSetorEstoque.MenuManager = Me.RibbonControl1
        Me.txtSetorEstoque.Name = "txtSetorEstoque"
        Me.txtSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSetorEstoque.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtSetorEstoque.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtSetorEstoque.Properties.ReadOnly = True
        Me.txtSetorEstoque.Size = New System.Drawing.Size(180, 20)
        Me.txtSetorEstoque.TabIndex = 6
        '
        'lblDataOrcamento
        '
        Me.lblDataOrcamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataOrcamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDataOrcamento.Location = New System.Drawing.Point(1119, 40)
        Me.lblDataOrcamento.Name = "lblDataOrcamento"
        Me.lblDataOrcamento.Size = New System.Drawing.Size(114, 20)
        Me.lblDataOrcamento.TabIndex = 7
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(608, 40)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(507, 20)
        Me.lblRazao.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(241, 40)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(363, 20)
        Me.lblFantasia.TabIndex = 5
        '
        'txtNumeroOrcamento
        '
        Me.txtNumeroOrcamento.Location = New System.Drawing.Point(107, 40)
        Me.txtNumeroOrcamento.MenuManager = Me.RibbonControl1
        Me.txtNumeroOrcamento.Name = "txtNumeroOrcamento"
        Me.txtNumeroOrcamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroOrcamento.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroOrcamento.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroOrcamento.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroOrcamento.Size = New System.Drawing.Size(130, 20)
        Me.txtNumeroOrcamento.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Dados Orçamento"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlGroup3, Me.LayoutControlItem11, Me.LayoutControlItem20})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup2.Text = "Dados Orçamento"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtNumeroOrcamento
        Me.LayoutControlItem1.CustomizationFormText = "Nº Orcamento(F2)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(102, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Nº Orcamento(F2)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblFantasia
        Me.LayoutControlItem2.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(236, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(367, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Fantasia"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblRazao
        Me.LayoutControlItem3.CustomizationFormText = "Razão Social"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(603, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(106, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(511, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Razão Social"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblDataOrcamento
        Me.LayoutControlItem4.CustomizationFormText = "Data Orçamento"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(1114, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(118, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Orçamento"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Dados do Produto"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem19, Me.LayoutControlItem23, Me.LayoutControlItem6, Me.LayoutControlGroup4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1346, 429)
        Me.LayoutControlGroup3.Text = "Dados do Produto"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtSetorEstoque
        Me.LayoutControlItem5.CustomizationFormText = "Setor Estoque(F2)"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(1156, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Setor Estoque(F2)"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.optEstoque
        Me.LayoutControlItem10.CustomizationFormText = "Opção Orçamento"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Opção Orçamento"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtCodigoProduto
        Me.LayoutControlItem7.CustomizationFormText = "Código(F2)"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Código(F2)"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblDescricaoProduto
        Me.LayoutControlItem8.CustomizationFormText = "Descrição"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(84, 40)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(570, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Descrição"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lblEstoque
        Me.LayoutControlItem12.CustomizationFormText = "Estoque V."
        Me.LayoutControlItem12.Location = New System.Drawing.Point(782, 40)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Estoque V."
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lblUndCompra
        Me.LayoutControlItem13.CustomizationFormText = "Und.Compra"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(940, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Und.Compra"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblFator
        Me.LayoutControlItem14.CustomizationFormText = "Fator"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(738, 40)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(44, 33)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Fator"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtQtdCompra
        Me.LayoutControlItem15.CustomizationFormText = "Qtd.Compra"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(856, 40)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Qtd.Compra"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtQtdVenda
        Me.LayoutControlItem16.CustomizationFormText = "Qtd.Venda"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(1024, 40)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Qtd.Venda"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblQtdTotal
        Me.LayoutControlItem17.CustomizationFormText = "Total Qtd"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(1182, 40)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Total Qtd"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.lblUndVenda
        Me.LayoutControlItem18.CustomizationFormText = "Und.Venda"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(1108, 40)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Und.Venda"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.txtCodigoEmpresa
        Me.LayoutControlItem21.CustomizationFormText = "Código Empresa (F2)"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(338, 0)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Código Empresa (F2)"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lblFantasiaEmpresa
        Me.LayoutControlItem22.CustomizationFormText = "Fantasia Empresa"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(462, 0)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(694, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Fantasia Empresa"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblValorUnitario
        Me.LayoutControlItem19.CustomizationFormText = "V.Unitário"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(654, 40)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(84, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "V.Unitário"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.lblQtdLancada
        Me.LayoutControlItem23.CustomizationFormText = "Já Lançada"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(1266, 40)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Já Lançada"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmbSubEstoque
        Me.LayoutControlItem6.CustomizationFormText = "Sub-Estoque"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(154, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(184, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Estoque Orçamento"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Lançamento"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1340, 324)
        Me.LayoutControlGroup4.Text = "Lançamento"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdControlProdutoLancamento
        Me.LayoutControlItem9.CustomizationFormText = "Produtos"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1334, 299)
        Me.LayoutControlItem9.Text = "Listagem"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.dtpDataOperacao
        Me.LayoutControlItem11.CustomizationFormText = "Data Operação"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(1232, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Data Operação"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(116, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.lblNumeroLancamento
        Me.LayoutControlItem20.CustomizationFormText = "Nº Lançamento"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(102, 40)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Nº Lançamento"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(116, 13)
        '
        'abaFinalizados
        '
        Me.abaFinalizados.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaFinalizados.Appearance.HeaderActive.Options.UseFont = True
        Me.abaFinalizados.Controls.Add(Me.LayoutControl2)
        Me.abaFinalizados.Name = "abaFinalizados"
        Me.abaFinalizados.Size = New System.Drawing.Size(1352, 494)
        Me.abaFinalizados.Text = "Lançamentos Finalizados"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlOrcamentos)
        Me.LayoutControl2.Controls.Add(Me.grdControlDetalhes)
        Me.LayoutControl2.Controls.Add(Me.grdControlFinalizados)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup8
        Me.LayoutControl2.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlOrcamentos
        '
        Me.grdControlOrcamentos.Location = New System.Drawing.Point(2, 18)
        Me.grdControlOrcamentos.MainView = Me.grdViewOrcamentos
        Me.grdControlOrcamentos.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentos.Name = "grdControlOrcamentos"
        Me.grdControlOrcamentos.Size = New System.Drawing.Size(574, 210)
        Me.grdControlOrcamentos.TabIndex = 6
        Me.grdControlOrcamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentos})
        '
        'grdViewOrcamentos
        '
        Me.grdViewOrcamentos.GridControl = Me.grdControlOrcamentos
        Me.grdViewOrcamentos.Name = "grdViewOrcamentos"
        '
        'grdControlDetalhes
        '
        Me.grdControlDetalhes.Location = New System.Drawing.Point(2, 248)
        Me.grdControlDetalhes.MainView = Me.grdViewDetalhes
        Me.grdControlDetalhes.MenuManager = Me.RibbonControl1
        Me.grdControlDetalhes.Name = "grdControlDetalhes"
        Me.grdControlDetalhes.Size = New System.Drawing.Size(1348, 244)
        Me.grdControlDetalhes.TabIndex = 5
        Me.grdControlDetalhes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDetalhes})
        '
        'grdViewDetalhes
        '
        Me.grdViewDetalhes.GridControl = Me.grdControlDetalhes
        Me.grdViewDetalhes.Name = "grdViewDetalhes"
        '
        'grdControlFinalizados
        '
        Me.grdControlFinalizados.Location = New System.Drawing.Point(580, 18)
        Me.grdControlFinalizados.MainView = Me.grdViewFinalizados
        Me.grdControlFinalizados.MenuManager = Me.RibbonControl1
        Me.grdControlFinalizados.Name = "grdControlFinalizados"
        Me.grdControlFinalizados.Size = New System.Drawing.Size(770, 210)
        Me.grdControlFinalizados.TabIndex = 4
        Me.grdControlFinalizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFinalizados})
        '
        'grdViewFinalizados
        '
        Me.grdViewFinalizados.GridControl = Me.grdControlFinalizados
        Me.grdViewFinalizados.Name = "grdViewFinalizados"
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup8.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup8.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup8.CustomizationFormText = "LayoutControlGroup8"
        Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup8.GroupBordersVisible = False
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem24})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup8.Text = "LayoutControlGroup8"
        Me.LayoutControlGroup8.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.grdControlDetalhes
        Me.LayoutControlItem27.CustomizationFormText = "Produtos"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 230)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(1352, 264)
        Me.LayoutControlItem27.Text = "Produtos"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.grdControlOrcamentos
        Me.LayoutControlItem28.CustomizationFormText = "Orçamentos Finalizados"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(578, 230)
        Me.LayoutControlItem28.Text = "Orçamentos Finalizados"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.grdControlFinalizados
        Me.LayoutControlItem24.CustomizationFormText = "Lançamentos Finalizados"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(578, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(774, 230)
        Me.LayoutControlItem24.Text = "Lançamentos Finalizados"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(141, 13)
        '
        'abaResumo
        '
        Me.abaResumo.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaResumo.Appearance.HeaderActive.Options.UseFont = True
        Me.abaResumo.Controls.Add(Me.LayoutControl3)
        Me.abaResumo.Name = "abaResumo"
        Me.abaResumo.Size = New System.Drawing.Size(1352, 494)
        Me.abaResumo.Text = "Pré Resumo"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.optOpcaoVisualizacao)
        Me.LayoutControl3.Controls.Add(Me.grdControlResumo)
        Me.LayoutControl3.Controls.Add(Me.grdControlOrcamentoResumo)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup9
        Me.LayoutControl3.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'optOpcaoVisualizacao
        '
        Me.optOpcaoVisualizacao.Location = New System.Drawing.Point(2, 217)
        Me.optOpcaoVisualizacao.MenuManager = Me.RibbonControl1
        Me.optOpcaoVisualizacao.Name = "optOpcaoVisualizacao"
        Me.optOpcaoVisualizacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optOpcaoVisualizacao.Properties.Appearance.Options.UseFont = True
        Me.optOpcaoVisualizacao.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Por Estoque"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Estoque / Grupo / SubGrupo")})
        Me.optOpcaoVisualizacao.Size = New System.Drawing.Size(550, 30)
        Me.optOpcaoVisualizacao.TabIndex = 6
        '
        'grdControlResumo
        '
        Me.grdControlResumo.Location = New System.Drawing.Point(2, 267)
        Me.grdControlResumo.MainView = Me.grdViewResumo
        Me.grdControlResumo.MenuManager = Me.RibbonControl1
        Me.grdControlResumo.Name = "grdControlResumo"
        Me.grdControlResumo.Size = New System.Drawing.Size(1348, 225)
        Me.grdControlResumo.TabIndex = 5
        Me.grdControlResumo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewResumo})
        '
        'grdViewResumo
        '
        Me.grdViewResumo.GridControl = Me.grdControlResumo
        Me.grdViewResumo.Name = "grdViewResumo"
        '
        'grdControlOrcamentoResumo
        '
        Me.grdControlOrcamentoResumo.Location = New System.Drawing.Point(2, 18)
        Me.grdControlOrcamentoResumo.MainView = Me.grdViewOrcamentoResumo
        Me.grdControlOrcamentoResumo.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentoResumo.Name = "grdControlOrcamentoResumo"
        Me.grdControlOrcamentoResumo.Size = New System.Drawing.Size(1348, 179)
        Me.grdControlOrcamentoResumo.TabIndex = 4
        Me.grdControlOrcamentoResumo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentoResumo})
        '
        'grdViewOrcamentoResumo
        '
        Me.grdViewOrcamentoResumo.GridControl = Me.grdControlOrcamentoResumo
        Me.grdViewOrcamentoResumo.Name = "grdViewOrcamentoResumo"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup9.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup9.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup9.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup9.CustomizationFormText = "LayoutControlGroup9"
        Me.LayoutControlGroup9.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup9.GroupBordersVisible = False
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOrcamentos, Me.LayoutControlItem30, Me.LayoutControlItem31})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(1352, 494)
        Me.LayoutControlGroup9.Text = "LayoutControlGroup9"
        Me.LayoutControlGroup9.TextVisible = False
        '
        'lciOrcamentos
        '
        Me.lciOrcamentos.Control = Me.grdControlOrcamentoResumo
        Me.lciOrcamentos.CustomizationFormText = "Orçamentos"
        Me.lciOrcamentos.Location = New System.Drawing.Point(0, 0)
        Me.lciOrcamentos.Name = "lciOrcamentos"
        Me.lciOrcamentos.Size = New System.Drawing.Size(1352, 199)
        Me.lciOrcamentos.Text = "Orçamentos"
        Me.lciOrcamentos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOrcamentos.TextSize = New System.Drawing.Size(124, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.grdControlResumo
        Me.LayoutControlItem30.CustomizationFormText = "Resumo"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 249)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(1352, 245)
        Me.LayoutControlItem30.Text = "Resumo"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(124, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.optOpcaoVisualizacao
        Me.LayoutControlItem31.CustomizationFormText = "Opção de Visualização"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 199)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(554, 50)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(504, 50)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(1352, 50)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Opção de Visualização"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(124, 13)
        '
        'grupoLancamentoFinalizado
        '
        Me.grupoLancamentoFinalizado.AllowTextClipping = False
        Me.grupoLancamentoFinalizado.ItemLinks.Add(Me.btnImprimeFinalizados)
        Me.grupoLancamentoFinalizado.Name = "grupoLancamentoFinalizado"
        Me.grupoLancamentoFinalizado.ShowCaptionButton = False
        Me.grupoLancamentoFinalizado.Visible = False
        '
        'btnImprimeFinalizados
        '
        Me.btnImprimeFinalizados.Caption = "Imprimir"
        Me.btnImprimeFinalizados.Glyph = CType(resources.GetObject("btnImprimeFinalizados.Glyph"), System.Drawing.Image)
        Me.btnImprimeFinalizados.Id = 19
        Me.btnImprimeFinalizados.LargeGlyph = CType(resources.GetObject("btnImprimeFinalizados.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimeFinalizados.Name = "btnImprimeFinalizados"
        '
        'frm_orcamento_transferencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1358, 662)
        Me.Controls.Add(Me.tabcontrol)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_orcamento_transferencia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferência de Estoque Orçamento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabcontrol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabcontrol.ResumeLayout(False)
        Me.abaPendente.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrcamentoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamentoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaSolicitacoes.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaLancamento.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCodigoEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataOperacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaFinalizados.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlDetalhes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDetalhes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFinalizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFinalizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaResumo.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.optOpcaoVisualizacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOrcamentoResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOrcamentoResumo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOrcamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
