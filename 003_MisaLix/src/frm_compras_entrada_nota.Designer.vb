Partial Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

    'ATENÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_compras_entrada_nota))
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarNfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluiProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirNfe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportarXml = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_EntradaNota = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtNumeroControle = New DevExpress.XtraEditors.LabelControl()
        Me.cmbEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbEmpresas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNumeroPedido = New DevExpress.XtraEditors.TextEdit()
        Me.chkBonificada = New DevExpress.XtraEditors.CheckEdit()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Produtos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtValorIPI = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorNfe = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorAcrescimo = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorSeguro = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorFrete = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorSt = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorProduto = New DevExpress.XtraEditors.TextEdit()
        Me.chkEstoque = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTotalProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescontoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtAcrescimo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravaItem = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtSubGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.cmbUndVenda = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtFator = New DevExpress.XtraEditors.TextEdit()
        Me.cmbUndCompra = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorUnitario = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Faturamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnGravarDuplicata = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlDupliacata = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDuplicata = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtValorDupliacata = New DevExpress.XtraEditors.TextEdit()
        Me.dtpVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumeroDupliacata = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtCnpjFornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlanoConta4Fornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlanoConta3Fornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlanoConta2Fornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlanoConta1Fornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtRazaoFornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtFantasiaFornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoFornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.dtpEmissao = New DevExpress.XtraEditors.DateEdit()
        Me.txtSerieNf = New DevExpress.XtraEditors.TextEdit()
        Me.txtModeloNf = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroNotaFiscal = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_NotaPendente = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlNfPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNfPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_PedidosPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPedidosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidoPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_EntradaNota.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBonificada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.Aba_Produtos.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtValorIPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorNfe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorSeguro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorSt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescontoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUndVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUndCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorUnitario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Faturamento.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlDupliacata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDuplicata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorDupliacata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDupliacata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCnpjFornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlanoConta4Fornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlanoConta3Fornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlanoConta2Fornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlanoConta1Fornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRazaoFornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFantasiaFornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoFornecedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerieNf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModeloNf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroNotaFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_NotaPendente.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlNfPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNfPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_PedidosPendentes.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPedidosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPedidoPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnFinalizarNfe, Me.btnExcluiProduto, Me.btnExcluirNfe, Me.btnImportarXml, Me.btnVoltar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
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
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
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
        'btnFinalizarNfe
        '
        Me.btnFinalizarNfe.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Entrada(F5)"
        Me.btnFinalizarNfe.Glyph = CType(resources.GetObject("btnFinalizarNfe.Glyph"), System.Drawing.Image)
        Me.btnFinalizarNfe.Id = 3
        Me.btnFinalizarNfe.LargeGlyph = CType(resources.GetObject("btnFinalizarNfe.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarNfe.Name = "btnFinalizarNfe"
        '
        'btnExcluiProduto
        '
        Me.btnExcluiProduto.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produto"
        Me.btnExcluiProduto.Glyph = CType(resources.GetObject("btnExcluiProduto.Glyph"), System.Drawing.Image)
        Me.btnExcluiProduto.Id = 4
        Me.btnExcluiProduto.LargeGlyph = CType(resources.GetObject("btnExcluiProduto.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluiProduto.Name = "btnExcluiProduto"
        '
        'btnExcluirNfe
        '
        Me.btnExcluirNfe.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nfe"
        Me.btnExcluirNfe.Glyph = CType(resources.GetObject("btnExcluirNfe.Glyph"), System.Drawing.Image)
        Me.btnExcluirNfe.Id = 5
        Me.btnExcluirNfe.LargeGlyph = CType(resources.GetObject("btnExcluirNfe.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirNfe.Name = "btnExcluirNfe"
        '
        'btnImportarXml
        '
        Me.btnImportarXml.Caption = "Importar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Xml"
        Me.btnImportarXml.Glyph = CType(resources.GetObject("btnImportarXml.Glyph"), System.Drawing.Image)
        Me.btnImportarXml.Id = 6
        Me.btnImportarXml.LargeGlyph = CType(resources.GetObject("btnImportarXml.LargeGlyph"), System.Drawing.Image)
        Me.btnImportarXml.Name = "btnImportarXml"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 7
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.RibbonPageGroup6})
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
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFinalizarNfe)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluiProduto)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnExcluirNfe)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImportarXml)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 657)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_EntradaNota
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 542)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_EntradaNota, Me.Aba_NotaPendente, Me.Aba_PedidosPendentes})
        '
        'Aba_EntradaNota
        '
        Me.Aba_EntradaNota.Controls.Add(Me.LayoutControl1)
        Me.Aba_EntradaNota.Image = CType(resources.GetObject("Aba_EntradaNota.Image"), System.Drawing.Image)
        Me.Aba_EntradaNota.Name = "Aba_EntradaNota"
        Me.Aba_EntradaNota.Size = New System.Drawing.Size(1002, 511)
        Me.Aba_EntradaNota.Text = "Entrada de Nota Fiscal"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtNumeroControle)
        Me.LayoutControl1.Controls.Add(Me.cmbEstoque)
        Me.LayoutControl1.Controls.Add(Me.cmbEmpresas)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroPedido)
        Me.LayoutControl1.Controls.Add(Me.chkBonificada)
        Me.LayoutControl1.Controls.Add(Me.XtraTabControl2)
        Me.LayoutControl1.Controls.Add(Me.txtCnpjFornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtPlanoConta4Fornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtPlanoConta3Fornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtPlanoConta2Fornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtPlanoConta1Fornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtRazaoFornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtFantasiaFornecedor)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoFornecedor)
        Me.LayoutControl1.Controls.Add(Me.dtpEmissao)
        Me.LayoutControl1.Controls.Add(Me.txtSerieNf)
        Me.LayoutControl1.Controls.Add(Me.txtModeloNf)
        Me.LayoutControl1.Controls.Add(Me.txtNumeroNotaFiscal)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 453, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 511)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtNumeroControle
        '
        Me.txtNumeroControle.Appearance.BackColor = System.Drawing.Color.Black
        Me.txtNumeroControle.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroControle.Appearance.ForeColor = System.Drawing.Color.White
        Me.txtNumeroControle.Location = New System.Drawing.Point(5, 40)
        Me.txtNumeroControle.Name = "txtNumeroControle"
        Me.txtNumeroControle.Size = New System.Drawing.Size(83, 20)
        Me.txtNumeroControle.StyleController = Me.LayoutControl1
        Me.txtNumeroControle.TabIndex = 21
        '
        'cmbEstoque
        '
        Me.cmbEstoque.Location = New System.Drawing.Point(863, 80)
        Me.cmbEstoque.MenuManager = Me.RibbonControl1
        Me.cmbEstoque.Name = "cmbEstoque"
        Me.cmbEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEstoque.Properties.Appearance.Options.UseFont = True
        Me.cmbEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEstoque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEstoque.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEstoque.Size = New System.Drawing.Size(134, 20)
        Me.cmbEstoque.StyleController = Me.LayoutControl1
        Me.cmbEstoque.TabIndex = 14
        '
        'cmbEmpresas
        '
        Me.cmbEmpresas.EnterMoveNextControl = True
        Me.cmbEmpresas.Location = New System.Drawing.Point(732, 80)
        Me.cmbEmpresas.MenuManager = Me.RibbonControl1
        Me.cmbEmpresas.Name = "cmbEmpresas"
        Me.cmbEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEmpresas.Properties.Appearance.Options.UseFont = True
        Me.cmbEmpresas.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbEmpresas.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbEmpresas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbEmpresas.Size = New System.Drawing.Size(127, 20)
        Me.cmbEmpresas.StyleController = Me.LayoutControl1
        Me.cmbEmpresas.TabIndex = 13
        '
        'txtNumeroPedido
        '
        Me.txtNumeroPedido.Location = New System.Drawing.Point(129, 80)
        Me.txtNumeroPedido.MenuManager = Me.RibbonControl1
        Me.txtNumeroPedido.Name = "txtNumeroPedido"
        Me.txtNumeroPedido.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroPedido.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroPedido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumeroPedido.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNumeroPedido.Size = New System.Drawing.Size(81, 20)
        Me.txtNumeroPedido.StyleController = Me.LayoutControl1
        Me.txtNumeroPedido.TabIndex = 20
        '
        'chkBonificada
        '
        Me.chkBonificada.Location = New System.Drawing.Point(246, 40)
        Me.chkBonificada.MaximumSize = New System.Drawing.Size(90, 0)
        Me.chkBonificada.MenuManager = Me.RibbonControl1
        Me.chkBonificada.Name = "chkBonificada"
        Me.chkBonificada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBonificada.Properties.Appearance.Options.UseFont = True
        Me.chkBonificada.Properties.Caption = "Bonificada"
        Me.chkBonificada.Size = New System.Drawing.Size(86, 19)
        Me.chkBonificada.StyleController = Me.LayoutControl1
        toolTipTitleItem31.Text = "Nota Fiscal"
        toolTipItem30.LeftIndent = 6
        toolTipItem30.Text = ".Habilite esta opção caso a nota fiscal seja bonificada, Não sera gerado cobrança p" & _
    "orêm o Estoque será adicionado normalmente."
        toolTipTitleItem32.LeftIndent = 6
        toolTipTitleItem32.Text = "Gw"
        superToolTip6.Items.Add(toolTipTitleItem31)
        superToolTip6.Items.Add(toolTipItem30)
        superToolTip6.Items.Add(toolTipSeparatorItem6)
        superToolTip6.Items.Add(toolTipTitleItem32)
        Me.chkBonificada.SuperTip = superToolTip6
        Me.chkBonificada.TabIndex = 19
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Location = New System.Drawing.Point(2, 107)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.Aba_Produtos
        Me.XtraTabControl2.Size = New System.Drawing.Size(998, 402)
        Me.XtraTabControl2.TabIndex = 18
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Produtos, Me.Aba_Faturamento})
        '
        'Aba_Produtos
        '
        Me.Aba_Produtos.Controls.Add(Me.LayoutControl2)
        Me.Aba_Produtos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Produtos.Image = CType(resources.GetObject("Aba_Produtos.Image"), System.Drawing.Image)
        Me.Aba_Produtos.Name = "Aba_Produtos"
        Me.Aba_Produtos.Size = New System.Drawing.Size(992, 371)
        Me.Aba_Produtos.Text = "Produtos"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.txtValorIPI)
        Me.LayoutControl2.Controls.Add(Me.txtValorNfe)
        Me.LayoutControl2.Controls.Add(Me.txtValorAcrescimo)
        Me.LayoutControl2.Controls.Add(Me.txtValorDesconto)
        Me.LayoutControl2.Controls.Add(Me.txtValorSeguro)
        Me.LayoutControl2.Controls.Add(Me.txtValorFrete)
        Me.LayoutControl2.Controls.Add(Me.txtValorSt)
        Me.LayoutControl2.Controls.Add(Me.txtValorProduto)
        Me.LayoutControl2.Controls.Add(Me.chkEstoque)
        Me.LayoutControl2.Controls.Add(Me.txtTotalProduto)
        Me.LayoutControl2.Controls.Add(Me.txtDescontoProduto)
        Me.LayoutControl2.Controls.Add(Me.txtAcrescimo)
        Me.LayoutControl2.Controls.Add(Me.txtDescricaoProduto)
        Me.LayoutControl2.Controls.Add(Me.btnGravaItem)
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl2.Controls.Add(Me.txtPlano3)
        Me.LayoutControl2.Controls.Add(Me.txtPlano4)
        Me.LayoutControl2.Controls.Add(Me.txtPlano2)
        Me.LayoutControl2.Controls.Add(Me.txtPlano1)
        Me.LayoutControl2.Controls.Add(Me.txtSubGrupo)
        Me.LayoutControl2.Controls.Add(Me.txtGrupo)
        Me.LayoutControl2.Controls.Add(Me.cmbUndVenda)
        Me.LayoutControl2.Controls.Add(Me.txtFator)
        Me.LayoutControl2.Controls.Add(Me.cmbUndCompra)
        Me.LayoutControl2.Controls.Add(Me.txtQtd)
        Me.LayoutControl2.Controls.Add(Me.txtValorUnitario)
        Me.LayoutControl2.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29, Me.LayoutControlItem36})
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControl2.Size = New System.Drawing.Size(992, 371)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtValorIPI
        '
        Me.txtValorIPI.Location = New System.Drawing.Point(893, 272)
        Me.txtValorIPI.MenuManager = Me.RibbonControl1
        Me.txtValorIPI.Name = "txtValorIPI"
        Me.txtValorIPI.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorIPI.Properties.Appearance.Options.UseFont = True
        Me.txtValorIPI.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorIPI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorIPI.Size = New System.Drawing.Size(94, 20)
        Me.txtValorIPI.StyleController = Me.LayoutControl2
        Me.txtValorIPI.TabIndex = 32
        '
        'txtValorNfe
        '
        Me.txtValorNfe.Location = New System.Drawing.Point(893, 300)
        Me.txtValorNfe.MenuManager = Me.RibbonControl1
        Me.txtValorNfe.Name = "txtValorNfe"
        Me.txtValorNfe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorNfe.Properties.Appearance.Options.UseFont = True
        Me.txtValorNfe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorNfe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorNfe.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorNfe.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorNfe.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Black
        Me.txtValorNfe.Properties.AppearanceReadOnly.ForeColor = System.Drawing.Color.White
        Me.txtValorNfe.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtValorNfe.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.txtValorNfe.Properties.ReadOnly = True
        Me.txtValorNfe.Size = New System.Drawing.Size(94, 20)
        Me.txtValorNfe.StyleController = Me.LayoutControl2
        Me.txtValorNfe.TabIndex = 31
        '
        'txtValorAcrescimo
        '
        Me.txtValorAcrescimo.EditValue = ""
        Me.txtValorAcrescimo.Location = New System.Drawing.Point(893, 244)
        Me.txtValorAcrescimo.MenuManager = Me.RibbonControl1
        Me.txtValorAcrescimo.Name = "txtValorAcrescimo"
        Me.txtValorAcrescimo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValorAcrescimo.Properties.Appearance.Options.UseFont = True
        Me.txtValorAcrescimo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtValorAcrescimo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtValorAcrescimo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValorAcrescimo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValorAcrescimo.Size = New System.Drawing.Size(94, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
