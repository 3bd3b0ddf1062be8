Partial Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_concilia_caixa))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnLancamentoAdicionar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLancamentoExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarConciliacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirConciliacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIncluirPagamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirTodosRecebimentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRecebimentoDetalhado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultaPagamentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOcultaResumo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoRebimentoDetalhado = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoOcultarPagamentos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoOcultaResumo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblSistemaRepiqueManual = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorderoValor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCortesia = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrocoResultado = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrocoFechamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrocoAbertura = New DevExpress.XtraEditors.LabelControl()
        Me.lblPendurasPagas = New DevExpress.XtraEditors.LabelControl()
        Me.lblPendurasPenduradas = New DevExpress.XtraEditors.LabelControl()
        Me.lblRepiqueTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblRepiqueManual = New DevExpress.XtraEditors.LabelControl()
        Me.lblRepiqueCheque = New DevExpress.XtraEditors.LabelControl()
        Me.lblRepiqueCartao = New DevExpress.XtraEditors.LabelControl()
        Me.lblResultadoFinal = New DevExpress.XtraEditors.LabelControl()
        Me.lblResultadoTotalSistema = New DevExpress.XtraEditors.LabelControl()
        Me.lblResultadoTotalBordero = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorderoTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblSistemaValorLiquido = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorderoRetiradas = New DevExpress.XtraEditors.LabelControl()
        Me.lblBorderoPagamentos = New DevExpress.XtraEditors.LabelControl()
        Me.lblSistemaValorBruto = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroFechamento = New DevExpress.XtraEditors.LabelControl()
        Me.tabGeral = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Fechamentos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlResumo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResumo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFechamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFechamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTabFechamentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTabFechamentosRecebimentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Conciliacao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPagamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlResumoFinanceiro = New DevExpress.XtraGrid.GridControl()
        Me.grdViewResumoFinanceiro = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlLancamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLancamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgConciliacao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResumoFinanceiro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLancamentosPagamentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Cupons = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlCuponsRecebimentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCuponsRecebimentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCuponsProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCuponsProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCupons = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCupons = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCupons = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCuponsProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCuponsRecebimentos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Informacoes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlBalcaoDesistencia = New DevExpress.XtraGrid.GridControl()
        Me.grdViewBalcaoDesistencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRetiradas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRetiradas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlTransferencia = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTransferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosCancelados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCancelados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgProdutosCancelados = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciProdutosCancelados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTransferenciaProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRetiradas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBalcaoDesistencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_GerenteVirtual = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlAlertas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAlertas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPedidos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAlertas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnProcuraHistorico = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFinalHistorico = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicialHistorico = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlHistoricoResumo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistoricoResumo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcuraConciliado = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioProcuraConciliado = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcaoConciliado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcgGrupoProcuraHistorico = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoProcuraHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioProcuraHistorico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBotaoProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFechamentosConciliados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResumoConciliado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTabControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResumoFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFechamentoGrupoValorSistema = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFechamentoValorBruto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPendurasPendurado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCortesia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFechamentoBordero = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBorderoTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBorderoValorBordero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFechamentoResultadoFinal = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciResultadoTotalBordero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResultadoTotalSistema = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciResultadoResultadoFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgRepique = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRepiqueCartao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRepiqueCheque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRepiqueManual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRepiqueTotal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgPenduras = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPendurasPagas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgTroco = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTrocoAbertura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTrocoFechamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTrocoResultado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrCarregaFechamentos = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGeral.SuspendLayout()
        Me.Aba_Fechamentos.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabFechamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabFechamentosRecebimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Conciliacao.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlResumoFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewResumoFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgConciliacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResumoFinanceiro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLancamentosPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Cupons.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlCuponsRecebimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCuponsRecebimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCuponsProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCuponsProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCupons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCuponsProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCuponsRecebimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Informacoes.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlBalcaoDesistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewBalcaoDesistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRetiradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRetiradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosCancelados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosCancelados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgProdutosCancelados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProdutosCancelados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTransferenciaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRetiradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBalcaoDesistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_GerenteVirtual.SuspendLayout()
        CType(Me.LayoutControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl6.SuspendLayout()
        CType(Me.grdControlAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.LayoutControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl7.SuspendLayout()
        CType(Me.dtpFinalHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinalHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialHistorico.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistoricoResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistoricoResumo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioProcuraConciliado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoConciliado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgGrupoProcuraHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoProcuraHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioProcuraHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBotaoProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechamentosConciliados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResumoConciliado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResumoFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFechamentoGrupoValorSistema, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFechamentoValorBruto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPendurasPendurado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCortesia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFechamentoBordero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBorderoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBorderoValorBordero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFechamentoResultadoFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResultadoTotalBordero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResultadoTotalSistema, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciResultadoResultadoFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRepique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepiqueCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepiqueCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepiqueManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRepiqueTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgPenduras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPendurasPagas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgTroco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrocoAbertura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrocoFechamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTrocoResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnLancamentoAdicionar, Me.btnLancamentoExcluir, Me.btnFinalizarConciliacao, Me.btnNovo, Me.btnVoltar, Me.btnImprimirConciliacao, Me.btnIncluirPagamento, Me.btnExcluirTodosRecebimentos, Me.btnRecebimentoDetalhado, Me.btnOcultaPagamentos, Me.btnOcultaResumo})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 14
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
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
        'btnLancamentoAdicionar
        '
        Me.btnLancamentoAdicionar.Caption = "Adicionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F.Recebimento(F6)"
        Me.btnLancamentoAdicionar.Glyph = CType(resources.GetObject("btnLancamentoAdicionar.Glyph"), System.Drawing.Image)
        Me.btnLancamentoAdicionar.Id = 2
        Me.btnLancamentoAdicionar.LargeGlyph = CType(resources.GetObject("btnLancamentoAdicionar.LargeGlyph"), System.Drawing.Image)
        Me.btnLancamentoAdicionar.Name = "btnLancamentoAdicionar"
        '
        'btnLancamentoExcluir
        '
        Me.btnLancamentoExcluir.Caption = "Remover" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F.Recebimento(F8)"
        Me.btnLancamentoExcluir.Glyph = CType(resources.GetObject("btnLancamentoExcluir.Glyph"), System.Drawing.Image)
        Me.btnLancamentoExcluir.Id = 3
        Me.btnLancamentoExcluir.LargeGlyph = CType(resources.GetObject("btnLancamentoExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnLancamentoExcluir.Name = "btnLancamentoExcluir"
        '
        'btnFinalizarConciliacao
        '
        Me.btnFinalizarConciliacao.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conciliação(F5)"
        Me.btnFinalizarConciliacao.Glyph = CType(resources.GetObject("btnFinalizarConciliacao.Glyph"), System.Drawing.Image)
        Me.btnFinalizarConciliacao.Id = 4
        Me.btnFinalizarConciliacao.LargeGlyph = CType(resources.GetObject("btnFinalizarConciliacao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarConciliacao.Name = "btnFinalizarConciliacao"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conciliação(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 5
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimirConciliacao
        '
        Me.btnImprimirConciliacao.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Conciliação"
        Me.btnImprimirConciliacao.Glyph = CType(resources.GetObject("btnImprimirConciliacao.Glyph"), System.Drawing.Image)
        Me.btnImprimirConciliacao.Id = 7
        Me.btnImprimirConciliacao.LargeGlyph = CType(resources.GetObject("btnImprimirConciliacao.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirConciliacao.Name = "btnImprimirConciliacao"
        '
        'btnIncluirPagamento
        '
        Me.btnIncluirPagamento.Caption = "Incluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pagamento"
        Me.btnIncluirPagamento.Glyph = CType(resources.GetObject("btnIncluirPagamento.Glyph"), System.Drawing.Image)
        Me.btnIncluirPagamento.Id = 8
        Me.btnIncluirPagamento.LargeGlyph = CType(resources.GetObject("btnIncluirPagamento.LargeGlyph"), System.Drawing.Image)
        Me.btnIncluirPagamento.Name = "btnIncluirPagamento"
        '
        'btnExcluirTodosRecebimentos
        '
        Me.btnExcluirTodosRecebimentos.Caption = "Exclui Todos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamentos"
        Me.btnExcluirTodosRecebimentos.Glyph = CType(resources.GetObject("btnExcluirTodosRecebimentos.Glyph"), System.Drawing.Image)
        Me.btnExcluirTodosRecebimentos.Id = 9
        Me.btnExcluirTodosRecebimentos.LargeGlyph = CType(resources.GetObject("btnExcluirTodosRecebimentos.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirTodosRecebimentos.Name = "btnExcluirTodosRecebimentos"
        '
        'btnRecebimentoDetalhado
        '
        Me.btnRecebimentoDetalhado.Caption = "Recebimento" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detalhado"
        Me.btnRecebimentoDetalhado.Glyph = CType(resources.GetObject("btnRecebimentoDetalhado.Glyph"), System.Drawing.Image)
        Me.btnRecebimentoDetalhado.Id = 11
        Me.btnRecebimentoDetalhado.LargeGlyph = CType(resources.GetObject("btnRecebimentoDetalhado.LargeGlyph"), System.Drawing.Image)
        Me.btnRecebimentoDetalhado.Name = "btnRecebimentoDetalhado"
        '
        'btnOcultaPagamentos
        '
        Me.btnOcultaPagamentos.Caption = "Ocultar/Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pagamentos"
        Me.btnOcultaPagamentos.Glyph = CType(resources.GetObject("btnOcultaPagamentos.Glyph"), System.Drawing.Image)
        Me.btnOcultaPagamentos.Id = 12
        Me.btnOcultaPagamentos.LargeGlyph = CType(resources.GetObject("btnOcultaPagamentos.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultaPagamentos.Name = "btnOcultaPagamentos"
        '
        'btnOcultaResumo
        '
        Me.btnOcultaResumo.Caption = "Ocultar/Visualizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resumo"
        Me.btnOcultaResumo.Glyph = CType(resources.GetObject("btnOcultaResumo.Glyph"), System.Drawing.Image)
        Me.btnOcultaResumo.Id = 13
        Me.btnOcultaResumo.LargeGlyph = CType(resources.GetObject("btnOcultaResumo.LargeGlyph"), System.Drawing.Image)
        Me.btnOcultaResumo.Name = "btnOcultaResumo"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup4, Me.RibbonPageGroup1, Me.grupoRebimentoDetalhado, Me.RibbonPageGroup2, Me.RibbonPageGroup7, Me.grupoOcultarPagamentos, Me.grupoOcultaResumo, Me.RibbonPageGroup3, Me.RibbonPageGroup6, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnLancamentoAdicionar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grupoRebimentoDetalhado
        '
        Me.grupoRebimentoDetalhado.AllowTextClipping = False
        Me.grupoRebimentoDetalhado.ItemLinks.Add(Me.btnRecebimentoDetalhado)
        Me.grupoRebimentoDetalhado.Name = "grupoRebimentoDetalhado"
        Me.grupoRebimentoDetalhado.ShowCaptionButton = False
        Me.grupoRebimentoDetalhado.Visible = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnLancamentoExcluir)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnExcluirTodosRecebimentos)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnIncluirPagamento)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'grupoOcultarPagamentos
        '
        Me.grupoOcultarPagamentos.AllowTextClipping = False
        Me.grupoOcultarPagamentos.ItemLinks.Add(Me.btnOcultaPagamentos)
        Me.grupoOcultarPagamentos.Name = "grupoOcultarPagamentos"
        Me.grupoOcultarPagamentos.ShowCaptionButton = False
        Me.grupoOcultarPagamentos.Visible = False
        '
        'grupoOcultaResumo
        '
        Me.grupoOcultaResumo.AllowTextClipping = False
        Me.grupoOcultaResumo.ItemLinks.Add(Me.btnOcultaResumo)
        Me.grupoOcultaResumo.Name = "grupoOcultaResumo"
        Me.grupoOcultaResumo.ShowCaptionButton = False
        Me.grupoOcultaResumo.Visible = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnFinalizarConciliacao)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnImprimirConciliacao)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.lblSistemaRepiqueManual)
        Me.LayoutControl1.Controls.Add(Me.lblBorderoValor)
        Me.LayoutControl1.Controls.Add(Me.lblCortesia)
        Me.LayoutControl1.Controls.Add(Me.lblTrocoResultado)
        Me.LayoutControl1.Controls.Add(Me.lblTrocoFechamento)
        Me.LayoutControl1.Controls.Add(Me.lblTrocoAbertura)
        Me.LayoutControl1.Controls.Add(Me.lblPendurasPagas)
        Me.LayoutControl1.Controls.Add(Me.lblPendurasPenduradas)
        Me.LayoutControl1.Controls.Add(Me.lblRepiqueTotal)
        Me.LayoutControl1.Controls.Add(Me.lblRepiqueManual)
        Me.LayoutControl1.Controls.Add(Me.lblRepiqueCheque)
        Me.LayoutControl1.Controls.Add(Me.lblRepiqueCartao)
        Me.LayoutControl1.Controls.Add(Me.lblResultadoFinal)
        Me.LayoutControl1.Controls.Add(Me.lblResultadoTotalSistema)
        Me.LayoutControl1.Controls.Add(Me.lblResultadoTotalBordero)
        Me.LayoutControl1.Controls.Add(Me.lblBorderoTotal)
        Me.LayoutControl1.Controls.Add(Me.lblSistemaValorLiquido)
        Me.LayoutControl1.Controls.Add(Me.lblBorderoRetiradas)
        Me.LayoutControl1.Controls.Add(Me.lblBorderoPagamentos)
        Me.LayoutControl1.Controls.Add(Me.lblSistemaValorBruto)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroFechamento)
        Me.LayoutControl1.Controls.Add(Me.tabGeral)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(812, 506, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblSistemaRepiqueManual
        '
        Me.lblSistemaRepiqueManual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSistemaRepiqueManual.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistemaRepiqueManual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSistemaRepiqueManual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSistemaRepiqueManual.Location = New System.Drawing.Point(901, 119)
        Me.lblSistemaRepiqueManual.Name = "lblSistemaRepiqueManual"
        Me.lblSistemaRepiqueManual.Size = New System.Drawing.Size(102, 16)
        Me.lblSistemaRepiqueManual.StyleController = Me.LayoutControl1
        Me.lblSistemaRepiqueManual.TabIndex = 25
        Me.lblSistemaRepiqueManual.Text = "0,00"
        '
        'lblBorderoValor
        '
        Me.lblBorderoValor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBorderoValor.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBorderoValor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblBorderoValor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblBorderoValor.Location = New System.Drawing.Point(901, 184)
        Me.lblBorderoValor.Name = "lblBorderoValor"
        Me.lblBorderoValor.Size = New System.Drawing.Size(102, 16)
        Me.lblBorderoValor.StyleController = Me.LayoutControl1
        Me.lblBorderoValor.TabIndex = 24
        Me.lblBorderoValor.Text = "0,00"
        '
        'lblCortesia
        '
        Me.lblCortesia.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCortesia.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCortesia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblCortesia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCortesia.Location = New System.Drawing.Point(901, 99)
        Me.lblCortesia.Name = "lblCortesia"
        Me.lblCortesia.Size = New System.Drawing.Size(102, 16)
        Me.lblCortesia.StyleController = Me.LayoutControl1
        Me.lblCortesia.TabIndex = 23
        Me.lblCortesia.Text = "0,00"
        '
        'lblTrocoResultado
        '
        Me.lblTrocoResultado.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTrocoResultado.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoResultado.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblTrocoResultado.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTrocoResultado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTrocoResultado.Location = New System.Drawing.Point(901, 564)
        Me.lblTrocoResultado.Name = "lblTrocoResultado"
        Me.lblTrocoResultado.Size = New System.Drawing.Size(102, 16)
        Me.lblTrocoResultado.StyleController = Me.LayoutControl1
        Me.lblTrocoResultado.TabIndex = 22
        Me.lblTrocoResultado.Text = "0,00"
        '
        'lblTrocoFechamento
        '
        Me.lblTrocoFechamento.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTrocoFechamento.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoFechamento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTrocoFechamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTrocoFechamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTrocoFechamento.Location = New System.Drawing.Point(901, 544)
        Me.lblTrocoFechamento.Name = "lblTrocoFechamento"
        Me.lblTrocoFechamento.Size = New System.Drawing.Size(102, 16)
        Me.lblTrocoFechamento.StyleController = Me.LayoutControl1
        Me.lblTrocoFechamento.TabIndex = 21
        Me.lblTrocoFechamento.Text = "0,00"
        '
        'lblTrocoAbertura
        '
        Me.lblTrocoAbertura.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTrocoAbertura.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoAbertura.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTrocoAbertura.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTrocoAbertura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTrocoAbertura.Location = New System.Drawing.Point(901, 524)
        Me.lblTrocoAbertura.Name = "lblTrocoAbertura"
        Me.lblTrocoAbertura.Size = New System.Drawing.Size(102, 16)
        Me.lblTrocoAbertura.StyleController = Me.LayoutControl1
        Me.lblTrocoAbertura.TabIndex = 20
        Me.lblTrocoAbertura.Text = "0,00"
        '
        'lblPendurasPagas
        '
        Me.lblPendurasPagas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPendurasPagas.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendurasPagas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPendurasPagas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPendurasPagas.Location = New System.Drawing.Point(901, 479)
        Me.lblPendurasPagas.Name = "lblPendurasPagas"
        Me.lblPendurasPagas.Size = New System.Drawing.Size(102, 16)
        Me.lblPendurasPagas.StyleController = Me.LayoutControl1
        Me.lblPendurasPagas.TabIndex = 19
        Me.lblPendurasPagas.Text = "0,00"
        '
        'lblPendurasPenduradas
        '
        Me.lblPendurasPenduradas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPendurasPenduradas.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendurasPenduradas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPendurasPenduradas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPendurasPenduradas.Location = New System.Drawing.Point(901, 79)
        Me.lblPendurasPenduradas.Name = "lblPendurasPenduradas"
        Me.lblPendurasPenduradas.Size = New System.Drawing.Size(102, 16)
        Me.lblPendurasPenduradas.StyleController = Me.LayoutControl1
        Me.lblPendurasPenduradas.TabIndex = 18
        Me.lblPendurasPenduradas.Text = "0,00"
        '
        'lblRepiqueTotal
        '
        Me.lblRepiqueTotal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRepiqueTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepiqueTotal.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblRepiqueTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRepiqueTotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRepiqueTotal.Location = New System.Drawing.Point(901, 434)
        Me.lblRepiqueTotal.Name = "lblRepiqueTotal"
        Me.lblRepiqueTotal.Size = New System.Drawing.Size(102, 16)
        Me.lblRepiqueTotal.StyleController = Me.LayoutControl1
        Me.lblRepiqueTotal.TabIndex = 17
        Me.lblRepiqueTotal.Text = "0,00"
        '
        'lblRepiqueManual
        '
        Me.lblRepiqueManual.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblRepiqueManual.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepiqueManual.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRepiqueManual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRepiqueManual.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRepiqueManual.Location = New System.Drawing.Point(901, 414)
        Me.lblRepiqueManual.Name = "lblRepiqueManual"
        Me.lblRepiqueManual.Size = New System.Drawing.Size(102, 16)
        Me.lblRepiqueManual.StyleController = Me.LayoutControl1
        Me.lblRepiqueManual.TabIndex = 16
        Me.lblRepiqueManual.Text = "0,00"
        '
        'lblRepiqueCheque
        '
        Me.lblRepiqueCheque.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblRepiqueCheque.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepiqueCheque.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRepiqueCheque.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRepiqueCheque.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRepiqueCheque.Location = New System.Drawing.Point(901, 394)
        Me.lblRepiqueCheque.Name = "lblRepiqueCheque"
        Me.lblRepiqueCheque.Size = New System.Drawing.Size(102, 16)
        Me.lblRepiqueCheque.StyleController = Me.LayoutControl1
        Me.lblRepiqueCheque.TabIndex = 15
        Me.lblRepiqueCheque.Text = "0,00"
        '
        'lblRepiqueCartao
        '
        Me.lblRepiqueCartao.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblRepiqueCartao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepiqueCartao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRepiqueCartao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRepiqueCartao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRepiqueCartao.Location = New System.Drawing.Point(901, 374)
        Me.lblRepiqueCartao.Name = "lblRepiqueCartao"
        Me.lblRepiqueCartao.Size = New System.Drawing.Size(102, 16)
        Me.lblRepiqueCartao.StyleController = Me.LayoutControl1
        Me.lblRepiqueCartao.TabIndex = 14
        Me.lblRepiqueCartao.Text = "0,00"
        '
        'lblResultadoFinal
        '
        Me.lblResultadoFinal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblResultadoFinal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResultadoFinal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblResultadoFinal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
