Partial Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_orcamento))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem
        Me.btnNovoForm = New DevExpress.XtraBars.BarButtonItem
        Me.lblNomeVendedor = New DevExpress.XtraBars.BarStaticItem
        Me.lblCodigoVendedor = New DevExpress.XtraBars.BarStaticItem
        Me.btnImprimirOrcamento = New DevExpress.XtraBars.BarButtonItem
        Me.lblTipoCliente = New DevExpress.XtraBars.BarStaticItem
        Me.chkImagem = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.chkMarcaDagua = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.chkBanco = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.chkModelo = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.btnFinalizarOrcamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnExcluirOrcamento = New DevExpress.XtraBars.BarButtonItem
        Me.btnCadastroProduto = New DevExpress.XtraBars.BarButtonItem
        Me.btnCadastroCliente = New DevExpress.XtraBars.BarButtonItem
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem
        Me.btnEnviaEmail = New DevExpress.XtraBars.BarButtonItem
        Me.lblRevenda = New DevExpress.XtraBars.BarStaticItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.grupoGw = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant
        Me.Aba_Controle = New DevExpress.XtraTab.XtraTabControl
        Me.Aba_Lancamento = New DevExpress.XtraTab.XtraTabPage
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.btnSalvaProdutoLista = New DevExpress.XtraEditors.SimpleButton
        Me.txtAcrescimo = New DevExpress.XtraEditors.TextEdit
        Me.txtDesconto = New DevExpress.XtraEditors.TextEdit
        Me.lblUfCliente = New DevExpress.XtraEditors.LabelControl
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl
        Me.lblValorIpi = New DevExpress.XtraEditors.LabelControl
        Me.lblTabela = New DevExpress.XtraEditors.LabelControl
        Me.lblSubtotal = New DevExpress.XtraEditors.LabelControl
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit
        Me.lblLiquido = New DevExpress.XtraEditors.LabelControl
        Me.lblReserva = New DevExpress.XtraEditors.LabelControl
        Me.lblEstoque = New DevExpress.XtraEditors.LabelControl
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl
        Me.lblValorUnitario = New DevExpress.XtraEditors.LabelControl
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit
        Me.lblNumeroOrcamento = New DevExpress.XtraEditors.LabelControl
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit
        Me.txtDiasVencimento = New DevExpress.XtraEditors.TextEdit
        Me.lblDataVencimento = New DevExpress.XtraEditors.LabelControl
        Me.lblDataOrcamento = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem
        Me.Aba_Negociacao = New DevExpress.XtraTab.XtraTabPage
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl
        Me.lblValorManutencao = New DevExpress.XtraEditors.LabelControl
        Me.cmbDiaPagamentoGw = New DevExpress.XtraEditors.ComboBoxEdit
        Me.grdControlDeposito = New DevExpress.XtraGrid.GridControl
        Me.grdViewDeposito = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lblTotalPagamentoPendente = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalPagamentoLancado = New DevExpress.XtraEditors.LabelControl
        Me.lblTotalOrcamentoPagamento = New DevExpress.XtraEditors.LabelControl
        Me.txtPorcentagemPagamento = New DevExpress.XtraEditors.TextEdit
        Me.grdControlPagamentosLancados = New DevExpress.XtraGrid.GridControl
        Me.grdViewPagamentosLancados = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnGravaPagamento = New DevExpress.XtraEditors.SimpleButton
        Me.txtValorPagamento = New DevExpress.XtraEditors.TextEdit
        Me.cmbFatorPagamento = New DevExpress.XtraEditors.ComboBoxEdit
        Me.grdControlPagamentos = New DevExpress.XtraGrid.GridControl
        Me.grdViewPagamentos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.txtObsPagamento = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciFatorPagamentoLancamento = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciCampoPorcentagemPagamento = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciGwDiaPagamento = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciGwValorManutencao = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem
        Me.Aba_layout = New DevExpress.XtraTab.XtraTabPage
        Me.Aba_Confirmacao = New DevExpress.XtraTab.XtraTabPage
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl
        Me.dtpDataCompetencia = New DevExpress.XtraEditors.DateEdit
        Me.btnConsultaEntrega = New DevExpress.XtraEditors.SimpleButton
        Me.txtObsOperacao = New DevExpress.XtraEditors.MemoEdit
        Me.txtObsCompras = New DevExpress.XtraEditors.MemoEdit
        Me.txtObsFinanceiro = New DevExpress.XtraEditors.MemoEdit
        Me.grdControlAgenda = New DevExpress.XtraGrid.GridControl
        Me.grdViewAgenda = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.dtpEntrega = New DevExpress.XtraEditors.DateEdit
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem
        Me.Aba_Gw = New DevExpress.XtraTab.XtraTabPage
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.grdControlLicenca = New DevExpress.XtraGrid.GridControl
        Me.grdViewLicenca = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl
        Me.grdControlFaturamento = New DevExpress.XtraGrid.GridControl
        Me.grdViewFaturamento = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.grdControlProdutosProcura = New DevExpress.XtraGrid.GridControl
        Me.grdViewProdutosProcura = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.grdControlOrcamentos = New DevExpress.XtraGrid.GridControl
        Me.grdViewOrcamentos = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.btnProcuraOrcamento = New DevExpress.XtraEditors.SimpleButton
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit
        Me.cmbOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit
        Me.cmbStatus = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem
        Me.TabbedControlGroup3 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Controle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Controle.SuspendLayout()
        Me.Aba_Lancamento.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Negociacao.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.cmbDiaPagamentoGw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlDeposito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDeposito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorcentagemPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentosLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPagamentosLancados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFatorPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPagamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObsPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFatorPagamentoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCampoPorcentagemPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGwDiaPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGwValorManutencao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Confirmacao.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.dtpDataCompetencia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataCompetencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObsOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObsCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObsFinanceiro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntrega.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Gw.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovoForm, Me.lblNomeVendedor, Me.lblCodigoVendedor, Me.btnImprimirOrcamento, Me.lblTipoCliente, Me.chkImagem, Me.chkMarcaDagua, Me.chkBanco, Me.chkModelo, Me.btnFinalizarOrcamento, Me.btnExcluirOrcamento, Me.btnCadastroProduto, Me.btnCadastroCliente, Me.btnVoltar, Me.BarButtonItem7, Me.btnEnviaEmail, Me.lblRevenda, Me.BarButtonItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 23
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemRadioGroup1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4})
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
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovoForm
        '
        Me.btnNovoForm.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovoForm.Glyph = CType(resources.GetObject("btnNovoForm.Glyph"), System.Drawing.Image)
        Me.btnNovoForm.Id = 3
        Me.btnNovoForm.LargeGlyph = CType(resources.GetObject("btnNovoForm.LargeGlyph"), System.Drawing.Image)
        Me.btnNovoForm.Name = "btnNovoForm"
        '
        'lblNomeVendedor
        '
        Me.lblNomeVendedor.Glyph = CType(resources.GetObject("lblNomeVendedor.Glyph"), System.Drawing.Image)
        Me.lblNomeVendedor.Id = 4
        Me.lblNomeVendedor.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeVendedor.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNomeVendedor.LargeGlyph = CType(resources.GetObject("lblNomeVendedor.LargeGlyph"), System.Drawing.Image)
        Me.lblNomeVendedor.Name = "lblNomeVendedor"
        ToolTipTitleItem13.Text = "Consultor"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Exibe o nome do Consultor vinculador ao cliente para recebimento da comissão sobr" & _
            "e a venda."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem13)
        SuperToolTip3.Items.Add(ToolTipItem11)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem14)
        Me.lblNomeVendedor.SuperTip = SuperToolTip3
        Me.lblNomeVendedor.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblCodigoVendedor
        '
        Me.lblCodigoVendedor.Glyph = CType(resources.GetObject("lblCodigoVendedor.Glyph"), System.Drawing.Image)
        Me.lblCodigoVendedor.Id = 5
        Me.lblCodigoVendedor.LargeGlyph = CType(resources.GetObject("lblCodigoVendedor.LargeGlyph"), System.Drawing.Image)
        Me.lblCodigoVendedor.Name = "lblCodigoVendedor"
        Me.lblCodigoVendedor.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblCodigoVendedor.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnImprimirOrcamento
        '
        Me.btnImprimirOrcamento.Caption = "Imprimir"
        Me.btnImprimirOrcamento.Glyph = CType(resources.GetObject("btnImprimirOrcamento.Glyph"), System.Drawing.Image)
        Me.btnImprimirOrcamento.Id = 6
        Me.btnImprimirOrcamento.LargeGlyph = CType(resources.GetObject("btnImprimirOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirOrcamento.Name = "btnImprimirOrcamento"
        '
        'lblTipoCliente
        '
        Me.lblTipoCliente.Glyph = CType(resources.GetObject("lblTipoCliente.Glyph"), System.Drawing.Image)
        Me.lblTipoCliente.Id = 7
        Me.lblTipoCliente.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCliente.ItemAppearance.Normal.Options.UseFont = True
        Me.lblTipoCliente.LargeGlyph = CType(resources.GetObject("lblTipoCliente.LargeGlyph"), System.Drawing.Image)
        Me.lblTipoCliente.Name = "lblTipoCliente"
        ToolTipTitleItem15.Text = "Tipo Cliente"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Exibe o tipo do cliente exemplo:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consumidor" & _
            " Final ou Cliente Revenda."
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem15)
        SuperToolTip4.Items.Add(ToolTipItem12)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem16)
        Me.lblTipoCliente.SuperTip = SuperToolTip4
        Me.lblTipoCliente.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'chkImagem
        '
        Me.chkImagem.Caption = "Exibir Imagens"
        Me.chkImagem.Edit = Me.RepositoryItemCheckEdit1
        Me.chkImagem.EditValue = False
        Me.chkImagem.Id = 9
        Me.chkImagem.Name = "chkImagem"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'chkMarcaDagua
        '
        Me.chkMarcaDagua.Caption = "Exibir Marca D'Agua"
        Me.chkMarcaDagua.Edit = Me.RepositoryItemCheckEdit2
        Me.chkMarcaDagua.EditValue = False
        Me.chkMarcaDagua.Id = 10
        Me.chkMarcaDagua.Name = "chkMarcaDagua"
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = "Check"
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'chkBanco
        '
        Me.chkBanco.Caption = "Informar Dados do Banco"
        Me.chkBanco.Edit = Me.RepositoryItemCheckEdit3
        Me.chkBanco.EditValue = False
        Me.chkBanco.Id = 11
        Me.chkBanco.Name = "chkBanco"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'chkModelo
        '
        Me.chkModelo.Caption = "Modelo 2"
        Me.chkModelo.Edit = Me.RepositoryItemCheckEdit4
        Me.chkModelo.EditValue = False
        Me.chkModelo.Id = 12
        Me.chkModelo.Name = "chkModelo"
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'btnFinalizarOrcamento
        '
        Me.btnFinalizarOrcamento.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnFinalizarOrcamento.Glyph = CType(resources.GetObject("btnFinalizarOrcamento.Glyph"), System.Drawing.Image)
        Me.btnFinalizarOrcamento.Id = 13
        Me.btnFinalizarOrcamento.LargeGlyph = CType(resources.GetObject("btnFinalizarOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarOrcamento.Name = "btnFinalizarOrcamento"
        '
        'btnExcluirOrcamento
        '
        Me.btnExcluirOrcamento.Caption = "Excluir"
        Me.btnExcluirOrcamento.Glyph = CType(resources.GetObject("btnExcluirOrcamento.Glyph"), System.Drawing.Image)
        Me.btnExcluirOrcamento.Id = 14
        Me.btnExcluirOrcamento.LargeGlyph = CType(resources.GetObject("btnExcluirOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirOrcamento.Name = "btnExcluirOrcamento"
        '
        'btnCadastroProduto
        '
        Me.btnCadastroProduto.Caption = "Produtos"
        Me.btnCadastroProduto.Glyph = CType(resources.GetObject("btnCadastroProduto.Glyph"), System.Drawing.Image)
        Me.btnCadastroProduto.Id = 15
        Me.btnCadastroProduto.LargeGlyph = CType(resources.GetObject("btnCadastroProduto.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroProduto.Name = "btnCadastroProduto"
        '
        'btnCadastroCliente
        '
        Me.btnCadastroCliente.Caption = "Clientes"
        Me.btnCadastroCliente.Glyph = CType(resources.GetObject("btnCadastroCliente.Glyph"), System.Drawing.Image)
        Me.btnCadastroCliente.Id = 16
        Me.btnCadastroCliente.LargeGlyph = CType(resources.GetObject("btnCadastroCliente.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroCliente.Name = "btnCadastroCliente"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 17
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 18
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'btnEnviaEmail
        '
        Me.btnEnviaEmail.Caption = "Email"
        Me.btnEnviaEmail.Glyph = CType(resources.GetObject("btnEnviaEmail.Glyph"), System.Drawing.Image)
        Me.btnEnviaEmail.Id = 19
        Me.btnEnviaEmail.LargeGlyph = CType(resources.GetObject("btnEnviaEmail.LargeGlyph"), System.Drawing.Image)
        Me.btnEnviaEmail.Name = "btnEnviaEmail"
        '
        'lblRevenda
        '
        Me.lblRevenda.Glyph = CType(resources.GetObject("lblRevenda.Glyph"), System.Drawing.Image)
        Me.lblRevenda.Id = 20
        Me.lblRevenda.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevenda.ItemAppearance.Normal.Options.UseFont = True
        Me.lblRevenda.LargeGlyph = CType(resources.GetObject("lblRevenda.LargeGlyph"), System.Drawing.Image)
        Me.lblRevenda.Name = "lblRevenda"
        ToolTipTitleItem17.Text = "Reveda"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Exibe o nome da revenda que esta vinculada ao cliente."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Gw"
        SuperToolTip5.Items.Add(ToolTipTitleItem17)
        SuperToolTip5.Items.Add(ToolTipItem13)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem18)
        Me.lblRevenda.SuperTip = SuperToolTip5
        Me.lblRevenda.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblRevenda.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Geração" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Automática"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 21
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 22
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.grupoGw, Me.RibbonPageGroup8})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovoForm)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFinalizarOrcamento)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnExcluirOrcamento)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnCadastroProduto)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnCadastroCliente)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Cadastros"
        '
        'grupoGw
        '
        Me.grupoGw.ItemLinks.Add(Me.BarButtonItem1)
        Me.grupoGw.Name = "grupoGw"
        Me.grupoGw.ShowCaptionButton = False
        Me.grupoGw.Text = "Controle Licença"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup9})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Impressão / Email"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimirOrcamento)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.chkModelo)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Modelo Relatório"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.chkImagem)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.chkMarcaDagua)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.chkBanco)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnEnviaEmail)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Columns = 1
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Modelo 1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Modelo 2")})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblNomeVendedor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblCodigoVendedor)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblTipoCliente)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblRevenda)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'Aba_Controle
        '
        Me.Aba_Controle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Aba_Controle.Location = New System.Drawing.Point(0, 115)
        Me.Aba_Controle.Name = "Aba_Controle"
        Me.Aba_Controle.SelectedTabPage = Me.Aba_Lancamento
        Me.Aba_Controle.Size = New System.Drawing.Size(1008, 522)
        Me.Aba_Controle.TabIndex = 2
        Me.Aba_Controle.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Lancamento, Me.Aba_Negociacao, Me.Aba_layout, Me.Aba_Confirmacao, Me.Aba_Gw, Me.Aba_Historico})
        '
        'Aba_Lancamento
        '
        Me.Aba_Lancamento.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Lancamento.Appearance.Header.Options.UseFont = True
        Me.Aba_Lancamento.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Lancamento.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Lancamento.Controls.Add(Me.LayoutControl1)
        Me.Aba_Lancamento.Image = CType(resources.GetObject("Aba_Lancamento.Image"), System.Drawing.Image)
        Me.Aba_Lancamento.Name = "Aba_Lancamento"
        Me.Aba_Lancamento.Size = New System.Drawing.Size(1002, 491)
        Me.Aba_Lancamento.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnSalvaProdutoLista)
        Me.LayoutControl1.Controls.Add(Me.txtAcrescimo)
        Me.LayoutControl1.Controls.Add(Me.txtDesconto)
        Me.LayoutControl1.Controls.Add(Me.lblUfCliente)
        Me.LayoutControl1.Controls.Add(Me.lblTotal)
        Me.LayoutControl1.Controls.Add(Me.lblValorIpi)
        Me.LayoutControl1.Controls.Add(Me.lblTabela)
        Me.LayoutControl1.Controls.Add(Me.lblSubtotal)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl1.Controls.Add(Me.txtQtd)
        Me.LayoutControl1.Controls.Add(Me.lblLiquido)
        Me.LayoutControl1.Controls.Add(Me.lblReserva)
        Me.LayoutControl1.Controls.Add(Me.lblEstoque)
        Me.LayoutControl1.Controls.Add(Me.lblUnidade)
        Me.LayoutControl1.Controls.Add(Me.lblValorUnitario)
        Me.LayoutControl1.Controls.Add(Me.lblDescricao)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroOrcamento)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCliente)
        Me.LayoutControl1.Controls.Add(Me.txtDiasVencimento)
        Me.LayoutControl1.Controls.Add(Me.lblDataVencimento)
        Me.LayoutControl1.Controls.Add(Me.lblDataOrcamento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 433, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 491)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnSalvaProdutoLista
        '
        Me.btnSalvaProdutoLista.Image = CType(resources.GetObject("btnSalvaProdutoLista.Image"), System.Drawing.Image)
        Me.btnSalvaProdutoLista.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaProdutoLista.Location = New System.Drawing.Point(338, 114)
        Me.btnSalvaProdutoLista.Name = "btnSalvaProdutoLista"
        Me.btnSalvaProdutoLista.Size = New System.Drawing.Size(40, 36)
        Me.btnSalvaProdutoLista.TabIndex = 25
        Me.btnSalvaProdutoLista.Text = "SimpleButton1"
        '
        'txtAcrescimo
        '
        Me.txtAcrescimo.Location = New System.Drawing.Point(717, 87)
        Me.txtAcrescimo.MenuManager = Me.RibbonControl1
        Me.txtAcrescimo.Name = "txtAcrescimo"
        Me.txtAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.txtAcrescimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAcrescimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAcrescimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAcrescimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAcrescimo.Size = New System.Drawing.Size(90, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
