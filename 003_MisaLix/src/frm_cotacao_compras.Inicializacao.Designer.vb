Partial Class frm_cotacao_compras

    ''' <summary>
    ''' Builds the screen: the ribbon with its groups, the status bar and the seven pages of the
    ''' quotation tab (pending quotations, purchase requests, favourites, the quotation being
    ''' entered, finished quotations with their per-supplier orders, authorised quotations and
    ''' orders made), each with its grids and fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtQuantidade = New DevExpress.XtraEditors.TextEdit()
        Me.lblQuantidade = New DevExpress.XtraEditors.LabelControl()
        Me.aba_SolicitacaoCompra = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosSolicitacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DefaultToolTipController = New DevExpress.Utils.DefaultToolTipController()
        Me.txtDescricaoProdutoFornecedor = New DevExpress.XtraEditors.LabelControl()
        Me.btnAnalisarProduto = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupAnalizar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.txtTipoQtd = New DevExpress.XtraEditors.LabelControl()
        Me.txtFator = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantidadeEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.aba_PedidosPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlProdutosPedidos = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosPedidos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPedidos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlPedidosPendentes = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlPedidosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlCotacoesFinalizadas = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlCotacoesFinalizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacoesFinalizada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGerarPedidos = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupGerarPedido = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.tabGraficoPedidosPendentes = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_GraficoPedidosPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.ChartControlProdutoPedidosPendentes = New DevExpress.XtraCharts.ChartControl()
        Me.aba_FornecedoresPedidoPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlFornecedoresPedidosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresPedidosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.aba_AnaliticaPedidosPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlFornecedoresCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedoresCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.aba_Analitica = New DevExpress.XtraTab.XtraTabPage()
        Me.grpDataAnaliticoCotacao = New DevExpress.XtraEditors.GroupControl()
        Me.lblDataFinalAnaliticoCotacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataInicialAnaliticoCotacao = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutosAnaliticosCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosAnaliticosCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpFinalAnaliticoCotacao = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicioAnaliticoCotacao = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpFinalAnaliticoPedidosPendentes = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicioAnaliticaPedidosPendentes = New DevExpress.XtraEditors.DateEdit()
        Me.lblDataFinalAnaliticoPedidosPendentes = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataInicioAnaliticoPedidosPendentes = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProdutosAnaliticosPedidosPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosAnaliticosPedidosPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnImprimiAnalizeProdutosCotacaoPendentes = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAtualizaAnalizeProdutosCotacaoPendente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImprimiAnalizeProdutosCotacaoFinalizada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAtualizaAnalizeProdutosCotacaoFinalizada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImprimirPedidosPendentes = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupImprimirPedidosPendentes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupImprimirCotacaoPendente = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnImportarPlanilha = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupImportarArquivos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.aba_favorito = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlFavoritosFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritosFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritosProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritosProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravarTituloFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImprimirPedidosFornecedor = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem23 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.aba_FinalizaPedido = New DevExpress.XtraTab.XtraTabPage()
        Me.grpCotacoesAutorizadas = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlCotacoesAutorizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacoesAutorizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtObservacaoSolicitacaoCotacao = New DevExpress.XtraEditors.MemoEdit()
        Me.aba_PedidosRealizados = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosPedidosRealizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosPedidosRealizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlPedidosRealizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPedidosRealizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlCotacoesRealizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacoesRealizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnPesquisaCotacoesPedidosRealizados = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPalavraPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.btnImprimirSolicitacoes = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupImprimirSolicitacoes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCotacaoPendenteAgrupado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCotacaoPendenteProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.laySolicaoComprasAgrupado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySolicitacaoComprasProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySolicitacaoComprasObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCotacaoLancamentoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCotacaoFornecedor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCotacaoGrafico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCotacoesFinalizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPedidosCotacaoFinalizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layProdutosCotacaoFinalizada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGraficoCotacaoFinalizada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl6 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl7 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCotacoesAutorizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdCotacoesRealizadas = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl8 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layProcuraTexto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCotacoesRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPedidosRealizados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layProdutosPedidosRealizados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl9 = New DevExpress.XtraLayout.LayoutControl()
        Me.GroupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.GroupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCampoCadastraFavorito = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layListaFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layListaFornecedoresFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layListaProdutosFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnAnalisarFornecedor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarPedidoAvulso = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupFinalizaPedidoAvulso = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.layCotacaoProdutoLancado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnExpandirHistoricoCotacaoPendente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContrairHistoricoCotacaoPendente = New DevExpress.XtraEditors.SimpleButton()
        Me.btnContrairHistoricoProdutosCotacaoFinalizada = New DevExpress.XtraEditors.SimpleButton()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnFinalizarCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovaCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupNovaCotacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupFinalizarCotacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tabControlCotacao = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_CotacoesPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.aba_Cotacao = New DevExpress.XtraTab.XtraTabPage()
        Me.grpControlProdutosCotacaoPendente = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlProdutosCotacaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCotacaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlCotacoesPendentes = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlCotacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProdutosCotacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCotacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabControlGraficoFornecedores = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_Grafico = New DevExpress.XtraTab.XtraTabPage()
        Me.aba_fornecedores = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlCotacaoFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCotacaoFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlCotacao = New DevExpress.XtraEditors.GroupControl()
        Me.lblFornecedorProduto = New DevExpress.XtraEditors.LabelControl()
        Me.cboFornecedorProduto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoProdutoFornecedor = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarProdutoFornecedorCotacao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblQtdEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblTipoQtd = New DevExpress.XtraEditors.LabelControl()
        Me.lblFator = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProdutoFornecedor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigoProdutoFornecedor = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstoqueSaida = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroRequisicao = New DevExpress.XtraEditors.LabelControl()
        Me.ChartControlProdutoFornecedor = New DevExpress.XtraCharts.ChartControl()
        Me.txtNumeroCotacao = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.btnExpandirHistoricoProdutosCotacaoFinalizada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSeparaEmpresa = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupSepararEmpresa = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grpControlObservacao = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutControl10 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObservacaoCotacaoAutorizada = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlObservacaoCotacaoAutorizados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdControlProdutosCotacoesAutorizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosCotacoesAutorizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.rdgOpcaoLancamento = New DevExpress.XtraEditors.RadioGroup()
        Me.grpControlProdutosCotacao = New DevExpress.XtraEditors.GroupControl()
        Me.layoutControlProdutoCotacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnHabilitarDesbilitar = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupHabilitarDesabilitar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnGeraCotacaoSolicitacao = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupGeraCotacaoSolicitacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnExcluirCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bsItemProduto = New DevExpress.XtraBars.BarStaticItem()
        Me.bsItemFornecedor = New DevExpress.XtraBars.BarStaticItem()
        Me.grdControlTotaisProdutoPedidosFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTotaisProdutoPedidosFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.bgwHistoricoProduto = New System.ComponentModel.BackgroundWorker()
        Me.btnImprimirAnaliseCotacao = New DevExpress.XtraBars.BarButtonItem()
        Me.rpGroupAnaliseCotacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnocultarGrafico = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVerificaPreenchimento = New DevExpress.XtraBars.BarButtonItem()
        Me.grupoVerificaCotacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.components = New System.ComponentModel.Container()
        Me.SuspendLayout()
        Me.btnAnalisarProduto.Id = 1
        Me.btnAnalisarProduto.Name = "btnAnalisarProduto"
        Me.btnAnalisarProduto.Caption = "Analisar por Produto"
        Me.btnGerarPedidos.Id = 2
        Me.btnGerarPedidos.Name = "btnGerarPedidos"
        Me.btnGerarPedidos.Caption = "Gerar Pedidos (F5)"
        Me.btnImprimirPedidosPendentes.Id = 3
        Me.btnImprimirPedidosPendentes.Name = "btnImprimirPedidosPendentes"
        Me.btnImprimirPedidosPendentes.Caption = "Imprimir Pré-Pedidos"
        Me.btnExpandir.Id = 4
        Me.btnExpandir.Name = "btnExpandir"
        Me.btnExpandir.Caption = "Expandir"
        Me.btnImprimirCotacao.Id = 5
        Me.btnImprimirCotacao.Name = "btnImprimirCotacao"
        Me.btnImprimirCotacao.Caption = "Imprimir Cotação"
        Me.btnEmail.Id = 6
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Caption = "Enviar E-mail"
        Me.btnImportarPlanilha.Id = 7
        Me.btnImportarPlanilha.Name = "btnImportarPlanilha"
        Me.btnImportarPlanilha.Caption = "Importar Planilha"
        Me.btnImprimirPedidosFornecedor.Id = 8
        Me.btnImprimirPedidosFornecedor.Name = "btnImprimirPedidosFornecedor"
        Me.btnImprimirPedidosFornecedor.Caption = "Imprimir Pedidos por Fornecedor"
        Me.BarSubItem23.Id = 9
        Me.BarSubItem23.Name = "BarSubItem23"
        Me.BarSubItem23.Caption = "Opções"
        Me.BarSubItem1.Id = 10
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.Caption = "Imprimir"
        Me.BarButtonItem2.Id = 11
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.Caption = ""
        Me.btnImprimirSolicitacoes.Id = 12
        Me.btnImprimirSolicitacoes.Name = "btnImprimirSolicitacoes"
        Me.btnImprimirSolicitacoes.Caption = "Imprimir Solicitações"
        Me.BarSubItem2.Id = 13
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.Caption = "Analisar"
        Me.btnAnalisarFornecedor.Id = 14
        Me.btnAnalisarFornecedor.Name = "btnAnalisarFornecedor"
        Me.btnAnalisarFornecedor.Caption = "Analisar por Fornecedor"
        Me.btnFinalizarPedidoAvulso.Id = 15
        Me.btnFinalizarPedidoAvulso.Name = "btnFinalizarPedidoAvulso"
        Me.btnFinalizarPedidoAvulso.Caption = "Finalizar Pedido Avulso"
        Me.BarButtonItem3.Id = 16
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Caption = ""
        Me.BarButtonItem1.Id = 17
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Caption = ""
        Me.BarStaticItem1.Id = 18
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.Caption = "Cotação de Compras"
        Me.btnFinalizarCotacao.Id = 19
        Me.btnFinalizarCotacao.Name = "btnFinalizarCotacao"
        Me.btnFinalizarCotacao.Caption = "Finalizar Cotação (F5)"
        Me.btnNovaCotacao.Id = 20
        Me.btnNovaCotacao.Name = "btnNovaCotacao"
        Me.btnNovaCotacao.Caption = "Nova Cotação (F3)"
        Me.BarButtonItem4.Id = 21
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.Caption = ""
        Me.btnVoltar.Id = 22
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnSeparaEmpresa.Id = 23
        Me.btnSeparaEmpresa.Name = "btnSeparaEmpresa"
        Me.btnSeparaEmpresa.Caption = "Separar por Empresa"
        Me.btnHabilitarDesbilitar.Id = 24
        Me.btnHabilitarDesbilitar.Name = "btnHabilitarDesbilitar"
        Me.btnHabilitarDesbilitar.Caption = "Habilitar/Desabilitar Produtos"
        Me.btnGeraCotacaoSolicitacao.Id = 25
        Me.btnGeraCotacaoSolicitacao.Name = "btnGeraCotacaoSolicitacao"
        Me.btnGeraCotacaoSolicitacao.Caption = "Gerar Cotação da Solicitação"
        Me.btnExcluirCotacao.Id = 26
        Me.btnExcluirCotacao.Name = "btnExcluirCotacao"
        Me.btnExcluirCotacao.Caption = "Excluir Cotação (F8)"
        Me.bsItemProduto.Id = 27
        Me.bsItemProduto.Name = "bsItemProduto"
        Me.bsItemProduto.Caption = ""
        Me.bsItemFornecedor.Id = 28
        Me.bsItemFornecedor.Name = "bsItemFornecedor"
        Me.bsItemFornecedor.Caption = ""
        Me.btnImprimirAnaliseCotacao.Id = 29
        Me.btnImprimirAnaliseCotacao.Name = "btnImprimirAnaliseCotacao"
        Me.btnImprimirAnaliseCotacao.Caption = "Imprimir Análise"
        Me.btnVerificaPreenchimento.Id = 30
        Me.btnVerificaPreenchimento.Name = "btnVerificaPreenchimento"
        Me.btnVerificaPreenchimento.Caption = "Verificar Preenchimento"
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAnalisarProduto, Me.btnGerarPedidos, Me.btnImprimirPedidosPendentes, Me.btnExpandir, Me.btnImprimirCotacao, Me.btnEmail, Me.btnImportarPlanilha, Me.btnImprimirPedidosFornecedor, Me.BarSubItem23, Me.BarSubItem1, Me.BarButtonItem2, Me.btnImprimirSolicitacoes, Me.BarSubItem2, Me.btnAnalisarFornecedor, Me.btnFinalizarPedidoAvulso, Me.BarButtonItem3, Me.BarButtonItem1, Me.BarStaticItem1, Me.btnFinalizarCotacao, Me.btnNovaCotacao, Me.BarButtonItem4, Me.btnVoltar, Me.btnSeparaEmpresa, Me.btnHabilitarDesbilitar, Me.btnGeraCotacaoSolicitacao, Me.btnExcluirCotacao, Me.bsItemProduto, Me.bsItemFornecedor, Me.btnImprimirAnaliseCotacao, Me.btnVerificaPreenchimento})
        Me.RibbonControl1.MaxItemId = 31
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupNovaCotacao, Me.rpGroupExcluir, Me.rpGroupGeraCotacaoSolicitacao, Me.rpGroupImprimirSolicitacoes, Me.rpGroupAnalizar, Me.rpGroupAnaliseCotacao, Me.grupoVerificaCotacao, Me.rpGroupImprimirCotacaoPendente, Me.rpGroupEmail, Me.rpGroupImportarArquivos, Me.rpGroupFinalizarCotacao, Me.rpGroupFinalizaPedidoAvulso, Me.rpGroupHabilitarDesabilitar, Me.rpGroupSepararEmpresa, Me.rpGroupImprimirPedidosPendentes, Me.rpGroupGerarPedido, Me.rpGroupVoltar})
        Me.rpGroupNovaCotacao.Name = "rpGroupNovaCotacao"
        Me.rpGroupNovaCotacao.Text = "Cotação"
        Me.rpGroupNovaCotacao.ShowCaptionButton = False
        Me.rpGroupNovaCotacao.ItemLinks.Add(Me.btnNovaCotacao)
        Me.rpGroupExcluir.Name = "rpGroupExcluir"
        Me.rpGroupExcluir.Text = "Excluir"
        Me.rpGroupExcluir.ShowCaptionButton = False
        Me.rpGroupExcluir.ItemLinks.Add(Me.btnExcluirCotacao)
        Me.rpGroupGeraCotacaoSolicitacao.Name = "rpGroupGeraCotacaoSolicitacao"
        Me.rpGroupGeraCotacaoSolicitacao.Text = "Solicitação"
        Me.rpGroupGeraCotacaoSolicitacao.ShowCaptionButton = False
        Me.rpGroupGeraCotacaoSolicitacao.ItemLinks.Add(Me.btnGeraCotacaoSolicitacao)
        Me.rpGroupImprimirSolicitacoes.Name = "rpGroupImprimirSolicitacoes"
        Me.rpGroupImprimirSolicitacoes.Text = "Solicitações"
        Me.rpGroupImprimirSolicitacoes.ShowCaptionButton = False
        Me.rpGroupImprimirSolicitacoes.ItemLinks.Add(Me.btnImprimirSolicitacoes)
        Me.rpGroupAnalizar.Name = "rpGroupAnalizar"
        Me.rpGroupAnalizar.Text = "Analisar"
        Me.rpGroupAnalizar.ShowCaptionButton = False
        Me.rpGroupAnalizar.ItemLinks.Add(Me.btnAnalisarProduto)
        Me.rpGroupAnalizar.ItemLinks.Add(Me.btnAnalisarFornecedor)
        Me.rpGroupAnaliseCotacao.Name = "rpGroupAnaliseCotacao"
        Me.rpGroupAnaliseCotacao.Text = "Análise"
        Me.rpGroupAnaliseCotacao.ShowCaptionButton = False
        Me.rpGroupAnaliseCotacao.ItemLinks.Add(Me.btnImprimirAnaliseCotacao)
        Me.grupoVerificaCotacao.Name = "grupoVerificaCotacao"
        Me.grupoVerificaCotacao.Text = "Verificar"
        Me.grupoVerificaCotacao.ShowCaptionButton = False
        Me.grupoVerificaCotacao.ItemLinks.Add(Me.btnVerificaPreenchimento)
        Me.rpGroupImprimirCotacaoPendente.Name = "rpGroupImprimirCotacaoPendente"
        Me.rpGroupImprimirCotacaoPendente.Text = "Imprimir"
        Me.rpGroupImprimirCotacaoPendente.ShowCaptionButton = False
        Me.rpGroupImprimirCotacaoPendente.ItemLinks.Add(Me.btnImprimirCotacao)
        Me.rpGroupEmail.Name = "rpGroupEmail"
        Me.rpGroupEmail.Text = "E-mail"
        Me.rpGroupEmail.ShowCaptionButton = False
        Me.rpGroupEmail.ItemLinks.Add(Me.btnEmail)
        Me.rpGroupImportarArquivos.Name = "rpGroupImportarArquivos"
        Me.rpGroupImportarArquivos.Text = "Importar"
        Me.rpGroupImportarArquivos.ShowCaptionButton = False
        Me.rpGroupImportarArquivos.ItemLinks.Add(Me.btnImportarPlanilha)
        Me.rpGroupFinalizarCotacao.Name = "rpGroupFinalizarCotacao"
        Me.rpGroupFinalizarCotacao.Text = "Finalizar"
        Me.rpGroupFinalizarCotacao.ShowCaptionButton = False
        Me.rpGroupFinalizarCotacao.ItemLinks.Add(Me.btnFinalizarCotacao)
        Me.rpGroupFinalizaPedidoAvulso.Name = "rpGroupFinalizaPedidoAvulso"
        Me.rpGroupFinalizaPedidoAvulso.Text = "Pedido Avulso"
        Me.rpGroupFinalizaPedidoAvulso.ShowCaptionButton = False
        Me.rpGroupFinalizaPedidoAvulso.ItemLinks.Add(Me.btnFinalizarPedidoAvulso)
        Me.rpGroupHabilitarDesabilitar.Name = "rpGroupHabilitarDesabilitar"
        Me.rpGroupHabilitarDesabilitar.Text = "Produtos"
        Me.rpGroupHabilitarDesabilitar.ShowCaptionButton = False
        Me.rpGroupHabilitarDesabilitar.ItemLinks.Add(Me.btnHabilitarDesbilitar)
        Me.rpGroupSepararEmpresa.Name = "rpGroupSepararEmpresa"
        Me.rpGroupSepararEmpresa.Text = "Separação"
        Me.rpGroupSepararEmpresa.ShowCaptionButton = False
        Me.rpGroupSepararEmpresa.ItemLinks.Add(Me.btnSeparaEmpresa)
        Me.rpGroupImprimirPedidosPendentes.Name = "rpGroupImprimirPedidosPendentes"
        Me.rpGroupImprimirPedidosPendentes.Text = "Pedidos"
        Me.rpGroupImprimirPedidosPendentes.ShowCaptionButton = False
        Me.rpGroupImprimirPedidosPendentes.ItemLinks.Add(Me.btnImprimirPedidosPendentes)
        Me.rpGroupImprimirPedidosPendentes.ItemLinks.Add(Me.btnImprimirPedidosFornecedor)
        Me.rpGroupGerarPedido.Name = "rpGroupGerarPedido"
        Me.rpGroupGerarPedido.Text = "Gerar Pedido"
        Me.rpGroupGerarPedido.ShowCaptionButton = False
        Me.rpGroupGerarPedido.ItemLinks.Add(Me.btnGerarPedidos)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.Text = "Voltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.btnAnalisarProduto.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnGerarPedidos.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImprimirPedidosPendentes.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnExpandir.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImprimirCotacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnEmail.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImportarPlanilha.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImprimirPedidosFornecedor.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImprimirSolicitacoes.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnAnalisarFornecedor.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnFinalizarPedidoAvulso.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnFinalizarCotacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnNovaCotacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnVoltar.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnSeparaEmpresa.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnHabilitarDesbilitar.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnGeraCotacaoSolicitacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnExcluirCotacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnImprimirAnaliseCotacao.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.btnVerificaPreenchimento.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemProduto)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemFornecedor)
        Me.grdControlProdutosSolicitacaoPendente.MainView = Me.grdViewProdutosSolicitacaoPendente
        Me.grdControlProdutosSolicitacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosSolicitacaoPendente.Name = "grdControlProdutosSolicitacaoPendente"
        Me.grdControlProdutosSolicitacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacaoPendente})
        Me.grdViewProdutosSolicitacaoPendente.GridControl = Me.grdControlProdutosSolicitacaoPendente
        Me.grdViewProdutosSolicitacaoPendente.Name = "grdViewProdutosSolicitacaoPendente"
        Me.grdViewProdutosSolicitacaoPendente.OptionsView.ShowGroupPanel = False
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        Me.grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosPedidos.MainView = Me.grdViewProdutosPedidos
        Me.grdControlProdutosPedidos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosPedidos.Name = "grdControlProdutosPedidos"
        Me.grdControlProdutosPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPedidos})
        Me.grdViewProdutosPedidos.GridControl = Me.grdControlProdutosPedidos
        Me.grdViewProdutosPedidos.Name = "grdViewProdutosPedidos"
        Me.grdViewProdutosPedidos.OptionsView.ShowGroupPanel = False
        Me.grdControlPedidosPendentes.MainView = Me.grdViewPedidosPendentes
        Me.grdControlPedidosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlPedidosPendentes.Name = "grdControlPedidosPendentes"
        Me.grdControlPedidosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidosPendentes})
        Me.grdViewPedidosPendentes.GridControl = Me.grdControlPedidosPendentes
        Me.grdViewPedidosPendentes.Name = "grdViewPedidosPendentes"
        Me.grdViewPedidosPendentes.OptionsView.ShowGroupPanel = False
        Me.grdControlCotacoesFinalizadas.MainView = Me.grdViewCotacoesFinalizada
        Me.grdControlCotacoesFinalizadas.MenuManager = Me.RibbonControl1
        Me.grdControlCotacoesFinalizadas.Name = "grdControlCotacoesFinalizadas"
        Me.grdControlCotacoesFinalizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacoesFinalizada})
        Me.grdViewCotacoesFinalizada.GridControl = Me.grdControlCotacoesFinalizadas
        Me.grdViewCotacoesFinalizada.Name = "grdViewCotacoesFinalizada"
        Me.grdViewCotacoesFinalizada.OptionsView.ShowGroupPanel = False
        Me.grdControlFornecedoresPedidosPendentes.MainView = Me.grdViewFornecedoresPedidosPendentes
        Me.grdControlFornecedoresPedidosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresPedidosPendentes.Name = "grdControlFornecedoresPedidosPendentes"
        Me.grdControlFornecedoresPedidosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresPedidosPendentes})
        Me.grdViewFornecedoresPedidosPendentes.GridControl = Me.grdControlFornecedoresPedidosPendentes
        Me.grdViewFornecedoresPedidosPendentes.Name = "grdViewFornecedoresPedidosPendentes"
        Me.grdViewFornecedoresPedidosPendentes.OptionsView.ShowGroupPanel = False
        Me.grdControlFornecedoresCotacao.MainView = Me.grdViewFornecedoresCotacao
        Me.grdControlFornecedoresCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlFornecedoresCotacao.Name = "grdControlFornecedoresCotacao"
        Me.grdControlFornecedoresCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFornecedoresCotacao})
        Me.grdViewFornecedoresCotacao.GridControl = Me.grdControlFornecedoresCotacao
        Me.grdViewFornecedoresCotacao.Name = "grdViewFornecedoresCotacao"
        Me.grdViewFornecedoresCotacao.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosAnaliticosCotacao.MainView = Me.grdViewProdutosAnaliticosCotacao
        Me.grdControlProdutosAnaliticosCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosAnaliticosCotacao.Name = "grdControlProdutosAnaliticosCotacao"
        Me.grdControlProdutosAnaliticosCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosAnaliticosCotacao})
        Me.grdViewProdutosAnaliticosCotacao.GridControl = Me.grdControlProdutosAnaliticosCotacao
        Me.grdViewProdutosAnaliticosCotacao.Name = "grdViewProdutosAnaliticosCotacao"
        Me.grdViewProdutosAnaliticosCotacao.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosAnaliticosPedidosPendentes.MainView = Me.grdViewProdutosAnaliticosPedidosPendentes
        Me.grdControlProdutosAnaliticosPedidosPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosAnaliticosPedidosPendentes.Name = "grdControlProdutosAnaliticosPedidosPendentes"
        Me.grdControlProdutosAnaliticosPedidosPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosAnaliticosPedidosPendentes})
        Me.grdViewProdutosAnaliticosPedidosPendentes.GridControl = Me.grdControlProdutosAnaliticosPedidosPendentes
        Me.grdViewProdutosAnaliticosPedidosPendentes.Name = "grdViewProdutosAnaliticosPedidosPendentes"
        Me.grdViewProdutosAnaliticosPedidosPendentes.OptionsView.ShowGroupPanel = False
        Me.grdControlFavoritosFornecedores.MainView = Me.grdViewFavoritosFornecedores
        Me.grdControlFavoritosFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritosFornecedores.Name = "grdControlFavoritosFornecedores"
        Me.grdControlFavoritosFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritosFornecedores})
        Me.grdViewFavoritosFornecedores.GridControl = Me.grdControlFavoritosFornecedores
        Me.grdViewFavoritosFornecedores.Name = "grdViewFavoritosFornecedores"
        Me.grdViewFavoritosFornecedores.OptionsView.ShowGroupPanel = False
        Me.grdControlFavoritosProdutos.MainView = Me.grdViewFavoritosProdutos
        Me.grdControlFavoritosProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritosProdutos.Name = "grdControlFavoritosProdutos"
        Me.grdControlFavoritosProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritosProdutos})
        Me.grdViewFavoritosProdutos.GridControl = Me.grdControlFavoritosProdutos
        Me.grdViewFavoritosProdutos.Name = "grdViewFavoritosProdutos"
        Me.grdViewFavoritosProdutos.OptionsView.ShowGroupPanel = False
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        Me.grdViewFavoritos.OptionsView.ShowGroupPanel = False
        Me.grdControlCotacoesAutorizadas.MainView = Me.grdViewCotacoesAutorizadas
        Me.grdControlCotacoesAutorizadas.MenuManager = Me.RibbonControl1
        Me.grdControlCotacoesAutorizadas.Name = "grdControlCotacoesAutorizadas"
        Me.grdControlCotacoesAutorizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacoesAutorizadas})
        Me.grdViewCotacoesAutorizadas.GridControl = Me.grdControlCotacoesAutorizadas
        Me.grdViewCotacoesAutorizadas.Name = "grdViewCotacoesAutorizadas"
        Me.grdViewCotacoesAutorizadas.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosPedidosRealizados.MainView = Me.grdViewProdutosPedidosRealizados
        Me.grdControlProdutosPedidosRealizados.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosPedidosRealizados.Name = "grdControlProdutosPedidosRealizados"
        Me.grdControlProdutosPedidosRealizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosPedidosRealizados})
        Me.grdViewProdutosPedidosRealizados.GridControl = Me.grdControlProdutosPedidosRealizados
        Me.grdViewProdutosPedidosRealizados.Name = "grdViewProdutosPedidosRealizados"
        Me.grdViewProdutosPedidosRealizados.OptionsView.ShowGroupPanel = False
        Me.grdControlPedidosRealizados.MainView = Me.grdViewPedidosRealizados
        Me.grdControlPedidosRealizados.MenuManager = Me.RibbonControl1
        Me.grdControlPedidosRealizados.Name = "grdControlPedidosRealizados"
        Me.grdControlPedidosRealizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPedidosRealizados})
        Me.grdViewPedidosRealizados.GridControl = Me.grdControlPedidosRealizados
        Me.grdViewPedidosRealizados.Name = "grdViewPedidosRealizados"
        Me.grdViewPedidosRealizados.OptionsView.ShowGroupPanel = False
        Me.grdControlCotacoesRealizados.MainView = Me.grdViewCotacoesRealizados
        Me.grdControlCotacoesRealizados.MenuManager = Me.RibbonControl1
        Me.grdControlCotacoesRealizados.Name = "grdControlCotacoesRealizados"
        Me.grdControlCotacoesRealizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacoesRealizados})
        Me.grdViewCotacoesRealizados.GridControl = Me.grdControlCotacoesRealizados
        Me.grdViewCotacoesRealizados.Name = "grdViewCotacoesRealizados"
        Me.grdViewCotacoesRealizados.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosCotacaoPendente.MainView = Me.grdViewProdutosCotacaoPendente
        Me.grdControlProdutosCotacaoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCotacaoPendente.Name = "grdControlProdutosCotacaoPendente"
        Me.grdControlProdutosCotacaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCotacaoPendente})
        Me.grdViewProdutosCotacaoPendente.GridControl = Me.grdControlProdutosCotacaoPendente
        Me.grdViewProdutosCotacaoPendente.Name = "grdViewProdutosCotacaoPendente"
        Me.grdViewProdutosCotacaoPendente.OptionsView.ShowGroupPanel = False
        Me.grdControlCotacoesPendentes.MainView = Me.grdViewCotacoesPendentes
        Me.grdControlCotacoesPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlCotacoesPendentes.Name = "grdControlCotacoesPendentes"
        Me.grdControlCotacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacoesPendentes})
        Me.grdViewCotacoesPendentes.GridControl = Me.grdControlCotacoesPendentes
        Me.grdViewCotacoesPendentes.Name = "grdViewCotacoesPendentes"
        Me.grdViewCotacoesPendentes.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosCotacao.MainView = Me.grdViewProdutosCotacao
        Me.grdControlProdutosCotacao.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCotacao.Name = "grdControlProdutosCotacao"
        Me.grdControlProdutosCotacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCotacao})
        Me.grdViewProdutosCotacao.GridControl = Me.grdControlProdutosCotacao
        Me.grdViewProdutosCotacao.Name = "grdViewProdutosCotacao"
        Me.grdViewProdutosCotacao.OptionsView.ShowGroupPanel = False
        Me.grdControlCotacaoFornecedores.MainView = Me.grdViewCotacaoFornecedores
        Me.grdControlCotacaoFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlCotacaoFornecedores.Name = "grdControlCotacaoFornecedores"
        Me.grdControlCotacaoFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCotacaoFornecedores})
        Me.grdViewCotacaoFornecedores.GridControl = Me.grdControlCotacaoFornecedores
        Me.grdViewCotacaoFornecedores.Name = "grdViewCotacaoFornecedores"
        Me.grdViewCotacaoFornecedores.OptionsView.ShowGroupPanel = False
        Me.grdControlProdutosCotacoesAutorizadas.MainView = Me.grdViewProdutosCotacoesAutorizadas
        Me.grdControlProdutosCotacoesAutorizadas.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosCotacoesAutorizadas.Name = "grdControlProdutosCotacoesAutorizadas"
        Me.grdControlProdutosCotacoesAutorizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosCotacoesAutorizadas})
        Me.grdViewProdutosCotacoesAutorizadas.GridControl = Me.grdControlProdutosCotacoesAutorizadas
        Me.grdViewProdutosCotacoesAutorizadas.Name = "grdViewProdutosCotacoesAutorizadas"
        Me.grdViewProdutosCotacoesAutorizadas.OptionsView.ShowGroupPanel = False
        Me.grdControlTotaisProdutoPedidosFornecedores.MainView = Me.grdViewTotaisProdutoPedidosFornecedores
        Me.grdControlTotaisProdutoPedidosFornecedores.MenuManager = Me.RibbonControl1
        Me.grdControlTotaisProdutoPedidosFornecedores.Name = "grdControlTotaisProdutoPedidosFornecedores"
        Me.grdControlTotaisProdutoPedidosFornecedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTotaisProdutoPedidosFornecedores})
        Me.grdViewTotaisProdutoPedidosFornecedores.GridControl = Me.grdControlTotaisProdutoPedidosFornecedores
        Me.grdViewTotaisProdutoPedidosFornecedores.Name = "grdViewTotaisProdutoPedidosFornecedores"
        Me.grdViewTotaisProdutoPedidosFornecedores.OptionsView.ShowGroupPanel = False
        Me.GridView1.Name = "GridView1"
        Me.tabControlCotacao.Name = "tabControlCotacao"
        Me.tabControlCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.aba_CotacoesPendentes.Name = "aba_CotacoesPendentes"
        Me.aba_CotacoesPendentes.Text = "Cotações Pendentes"
        Me.aba_SolicitacaoCompra.Name = "aba_SolicitacaoCompra"
        Me.aba_SolicitacaoCompra.Text = "Solicitações de Compra"
        Me.aba_favorito.Name = "aba_favorito"
        Me.aba_favorito.Text = "Favoritos"
        Me.aba_Cotacao.Name = "aba_Cotacao"
        Me.aba_Cotacao.Text = "Cotação"
        Me.aba_PedidosPendentes.Name = "aba_PedidosPendentes"
        Me.aba_PedidosPendentes.Text = "Cotações Finalizadas"
        Me.aba_FinalizaPedido.Name = "aba_FinalizaPedido"
        Me.aba_FinalizaPedido.Text = "Cotações Autorizadas"
        Me.aba_PedidosRealizados.Name = "aba_PedidosRealizados"
        Me.aba_PedidosRealizados.Text = "Pedidos Realizados"
        Me.grpControlCotacoesPendentes.Name = "grpControlCotacoesPendentes"
        Me.grpControlCotacoesPendentes.Text = "Cotações Pendentes"
        Me.grpControlCotacoesPendentes.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpControlCotacoesPendentes.Size = New System.Drawing.Size(200, 260)
        Me.grdControlCotacoesPendentes.Name = "grdControlCotacoesPendentes"
        Me.grdControlCotacoesPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlProdutosCotacaoPendente.Name = "grpControlProdutosCotacaoPendente"
        Me.grpControlProdutosCotacaoPendente.Text = "Produtos da Cotação"
        Me.grpControlProdutosCotacaoPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosCotacaoPendente.Name = "grdControlProdutosCotacaoPendente"
        Me.grdControlProdutosCotacaoPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Text = "Solicitações Finalizadas"
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Size = New System.Drawing.Size(200, 240)
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl9.Name = "GroupControl9"
        Me.GroupControl9.Text = "Observação"
        Me.GroupControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl9.Size = New System.Drawing.Size(200, 90)
        Me.txtObservacaoSolicitacaoCotacao.Name = "txtObservacaoSolicitacaoCotacao"
        Me.txtObservacaoSolicitacaoCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgOpcaoLancamento.Name = "rdgOpcaoLancamento"
        Me.rdgOpcaoLancamento.Dock = System.Windows.Forms.DockStyle.Right
        Me.rdgOpcaoLancamento.Size = New System.Drawing.Size(220, 200)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Text = "Produtos da Solicitação"
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosSolicitacaoPendente.Name = "grdControlProdutosSolicitacaoPendente"
        Me.grdControlProdutosSolicitacaoPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Text = "Favoritos"
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl4.Size = New System.Drawing.Size(420, 200)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Título"
        Me.LabelControl1.Location = New System.Drawing.Point(8, 28)
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Size = New System.Drawing.Size(250, 20)
        Me.txtTituloFavorito.Location = New System.Drawing.Point(50, 25)
        Me.btnGravarTituloFavorito.Name = "btnGravarTituloFavorito"
        Me.btnGravarTituloFavorito.Text = "Gravar"
        Me.btnGravarTituloFavorito.Size = New System.Drawing.Size(80, 22)
        Me.btnGravarTituloFavorito.Location = New System.Drawing.Point(305, 24)
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(404, 400)
        Me.grdControlFavoritos.Location = New System.Drawing.Point(8, 55)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Text = "Itens do Favorito"
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl10.Name = "GroupControl10"
        Me.GroupControl10.Text = "Produtos"
        Me.GroupControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl10.Size = New System.Drawing.Size(200, 260)
        Me.grdControlFavoritosProdutos.Name = "grdControlFavoritosProdutos"
        Me.grdControlFavoritosProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl11.Name = "GroupControl11"
        Me.GroupControl11.Text = "Fornecedores"
        Me.GroupControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlFavoritosFornecedores.Name = "grdControlFavoritosFornecedores"
        Me.grdControlFavoritosFornecedores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlCotacao.Name = "grpControlCotacao"
        Me.grpControlCotacao.Text = "Lançamento"
        Me.grpControlCotacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpControlCotacao.Size = New System.Drawing.Size(200, 80)
        Me.lblNumeroRequisicao.Name = "lblNumeroRequisicao"
        Me.lblNumeroRequisicao.Text = "Nº Cotação"
        Me.lblNumeroRequisicao.Size = New System.Drawing.Size(70, 20)
        Me.lblNumeroRequisicao.Location = New System.Drawing.Point(8, 26)
        Me.txtNumeroCotacao.Name = "txtNumeroCotacao"
        Me.txtNumeroCotacao.Text = ""
        Me.txtNumeroCotacao.Size = New System.Drawing.Size(70, 20)
        Me.txtNumeroCotacao.Location = New System.Drawing.Point(84, 26)
        Me.lblEstoqueSaida.Name = "lblEstoqueSaida"
        Me.lblEstoqueSaida.Text = "Setor de Estoque"
        Me.lblEstoqueSaida.Size = New System.Drawing.Size(90, 20)
        Me.lblEstoqueSaida.Location = New System.Drawing.Point(160, 26)
        Me.txtCodigoSetorEstoque.Name = "txtCodigoSetorEstoque"
        Me.txtCodigoSetorEstoque.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoSetorEstoque.Location = New System.Drawing.Point(256, 26)
        Me.txtDescricaoEstoque.Name = "txtDescricaoEstoque"
        Me.txtDescricaoEstoque.Size = New System.Drawing.Size(150, 20)
        Me.txtDescricaoEstoque.Location = New System.Drawing.Point(312, 26)
        Me.lblFornecedorProduto.Name = "lblFornecedorProduto"
        Me.lblFornecedorProduto.Text = "Lançar"
        Me.lblFornecedorProduto.Size = New System.Drawing.Size(40, 20)
        Me.lblFornecedorProduto.Location = New System.Drawing.Point(468, 26)
        Me.cboFornecedorProduto.Name = "cboFornecedorProduto"
        Me.cboFornecedorProduto.Size = New System.Drawing.Size(110, 20)
        Me.cboFornecedorProduto.Location = New System.Drawing.Point(514, 26)
        Me.lblCodigoProdutoFornecedor.Name = "lblCodigoProdutoFornecedor"
        Me.lblCodigoProdutoFornecedor.Text = "Código (F2)"
        Me.lblCodigoProdutoFornecedor.Size = New System.Drawing.Size(70, 20)
        Me.lblCodigoProdutoFornecedor.Location = New System.Drawing.Point(8, 52)
        Me.txtCodigoProdutoFornecedor.Name = "txtCodigoProdutoFornecedor"
        Me.txtCodigoProdutoFornecedor.Size = New System.Drawing.Size(70, 20)
        Me.txtCodigoProdutoFornecedor.Location = New System.Drawing.Point(84, 52)
        Me.lblDescricaoProdutoFornecedor.Name = "lblDescricaoProdutoFornecedor"
        Me.lblDescricaoProdutoFornecedor.Text = "Descrição"
        Me.lblDescricaoProdutoFornecedor.Size = New System.Drawing.Size(55, 20)
        Me.lblDescricaoProdutoFornecedor.Location = New System.Drawing.Point(160, 52)
        Me.txtDescricaoProdutoFornecedor.Name = "txtDescricaoProdutoFornecedor"
        Me.txtDescricaoProdutoFornecedor.Text = ""
        Me.txtDescricaoProdutoFornecedor.Size = New System.Drawing.Size(241, 20)
        Me.txtDescricaoProdutoFornecedor.Location = New System.Drawing.Point(221, 52)
        Me.lblTipoQtd.Name = "lblTipoQtd"
        Me.lblTipoQtd.Text = "Und."
        Me.lblTipoQtd.Size = New System.Drawing.Size(30, 20)
        Me.lblTipoQtd.Location = New System.Drawing.Point(468, 52)
        Me.txtTipoQtd.Name = "txtTipoQtd"
        Me.txtTipoQtd.Text = ""
        Me.txtTipoQtd.Size = New System.Drawing.Size(40, 20)
        Me.txtTipoQtd.Location = New System.Drawing.Point(504, 52)
        Me.lblFator.Name = "lblFator"
        Me.lblFator.Text = "Fator"
        Me.lblFator.Size = New System.Drawing.Size(30, 20)
        Me.lblFator.Location = New System.Drawing.Point(550, 52)
        Me.txtFator.Name = "txtFator"
        Me.txtFator.Text = ""
        Me.txtFator.Size = New System.Drawing.Size(40, 20)
        Me.txtFator.Location = New System.Drawing.Point(586, 52)
        Me.lblQtdEstoqueAtual.Name = "lblQtdEstoqueAtual"
        Me.lblQtdEstoqueAtual.Text = "Estoque Atual"
        Me.lblQtdEstoqueAtual.Size = New System.Drawing.Size(75, 20)
        Me.lblQtdEstoqueAtual.Location = New System.Drawing.Point(632, 52)
        Me.txtQuantidadeEstoqueAtual.Name = "txtQuantidadeEstoqueAtual"
        Me.txtQuantidadeEstoqueAtual.Text = ""
        Me.txtQuantidadeEstoqueAtual.Size = New System.Drawing.Size(60, 20)
        Me.txtQuantidadeEstoqueAtual.Location = New System.Drawing.Point(713, 52)
        Me.lblQuantidade.Name = "lblQuantidade"
        Me.lblQuantidade.Text = "Quantidade"
        Me.lblQuantidade.Size = New System.Drawing.Size(65, 20)
        Me.lblQuantidade.Location = New System.Drawing.Point(779, 52)
        Me.txtQuantidade.Name = "txtQuantidade"
        Me.txtQuantidade.Size = New System.Drawing.Size(70, 20)
        Me.txtQuantidade.Location = New System.Drawing.Point(850, 52)
        Me.btnAdicionarProdutoFornecedorCotacao.Name = "btnAdicionarProdutoFornecedorCotacao"
        Me.btnAdicionarProdutoFornecedorCotacao.Text = "Adicionar"
        Me.btnAdicionarProdutoFornecedorCotacao.Size = New System.Drawing.Size(80, 20)
        Me.btnAdicionarProdutoFornecedorCotacao.Location = New System.Drawing.Point(926, 52)
        Me.grdControlCotacaoFornecedores.Name = "grdControlCotacaoFornecedores"
        Me.grdControlCotacaoFornecedores.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdControlCotacaoFornecedores.Size = New System.Drawing.Size(200, 130)
        Me.tabControlGraficoFornecedores.Name = "tabControlGraficoFornecedores"
        Me.tabControlGraficoFornecedores.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabControlGraficoFornecedores.Size = New System.Drawing.Size(200, 230)
        Me.aba_Grafico.Name = "aba_Grafico"
        Me.aba_Grafico.Text = "Gráfico"
        Me.aba_fornecedores.Name = "aba_fornecedores"
        Me.aba_fornecedores.Text = "Compras por Fornecedor"
        Me.aba_Analitica.Name = "aba_Analitica"
        Me.aba_Analitica.Text = "Analítico"
        Me.btnocultarGrafico.Name = "btnocultarGrafico"
        Me.btnocultarGrafico.Text = "Ocultar"
        Me.btnocultarGrafico.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnocultarGrafico.Size = New System.Drawing.Size(200, 22)
        Me.ChartControlProdutoFornecedor.Name = "ChartControlProdutoFornecedor"
        Me.ChartControlProdutoFornecedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlFornecedoresCotacao.Name = "grdControlFornecedoresCotacao"
        Me.grdControlFornecedoresCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDataAnaliticoCotacao.Name = "grpDataAnaliticoCotacao"
        Me.grpDataAnaliticoCotacao.Text = "Período"
        Me.grpDataAnaliticoCotacao.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpDataAnaliticoCotacao.Size = New System.Drawing.Size(200, 52)
        Me.lblDataInicialAnaliticoCotacao.Name = "lblDataInicialAnaliticoCotacao"
        Me.lblDataInicialAnaliticoCotacao.Text = "De"
        Me.lblDataInicialAnaliticoCotacao.Size = New System.Drawing.Size(20, 20)
        Me.lblDataInicialAnaliticoCotacao.Location = New System.Drawing.Point(8, 24)
        Me.dtpInicioAnaliticoCotacao.Name = "dtpInicioAnaliticoCotacao"
        Me.dtpInicioAnaliticoCotacao.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicioAnaliticoCotacao.Location = New System.Drawing.Point(34, 24)
        Me.lblDataFinalAnaliticoCotacao.Name = "lblDataFinalAnaliticoCotacao"
        Me.lblDataFinalAnaliticoCotacao.Text = "Até"
        Me.lblDataFinalAnaliticoCotacao.Size = New System.Drawing.Size(25, 20)
        Me.lblDataFinalAnaliticoCotacao.Location = New System.Drawing.Point(140, 24)
        Me.dtpFinalAnaliticoCotacao.Name = "dtpFinalAnaliticoCotacao"
        Me.dtpFinalAnaliticoCotacao.Size = New System.Drawing.Size(100, 20)
        Me.dtpFinalAnaliticoCotacao.Location = New System.Drawing.Point(171, 24)
        Me.btnAtualizaAnalizeProdutosCotacaoPendente.Name = "btnAtualizaAnalizeProdutosCotacaoPendente"
        Me.btnAtualizaAnalizeProdutosCotacaoPendente.Text = "Atualizar"
        Me.btnAtualizaAnalizeProdutosCotacaoPendente.Size = New System.Drawing.Size(80, 20)
        Me.btnAtualizaAnalizeProdutosCotacaoPendente.Location = New System.Drawing.Point(277, 24)
        Me.btnImprimiAnalizeProdutosCotacaoPendentes.Name = "btnImprimiAnalizeProdutosCotacaoPendentes"
        Me.btnImprimiAnalizeProdutosCotacaoPendentes.Text = "Imprimir"
        Me.btnImprimiAnalizeProdutosCotacaoPendentes.Size = New System.Drawing.Size(80, 20)
        Me.btnImprimiAnalizeProdutosCotacaoPendentes.Location = New System.Drawing.Point(363, 24)
        Me.btnExpandirHistoricoCotacaoPendente.Name = "btnExpandirHistoricoCotacaoPendente"
        Me.btnExpandirHistoricoCotacaoPendente.Text = "Expandir"
        Me.btnExpandirHistoricoCotacaoPendente.Size = New System.Drawing.Size(80, 20)
        Me.btnExpandirHistoricoCotacaoPendente.Location = New System.Drawing.Point(449, 24)
        Me.btnContrairHistoricoCotacaoPendente.Name = "btnContrairHistoricoCotacaoPendente"
        Me.btnContrairHistoricoCotacaoPendente.Text = "Contrair"
        Me.btnContrairHistoricoCotacaoPendente.Size = New System.Drawing.Size(80, 20)
        Me.btnContrairHistoricoCotacaoPendente.Location = New System.Drawing.Point(535, 24)
        Me.grdControlProdutosAnaliticosCotacao.Name = "grdControlProdutosAnaliticosCotacao"
        Me.grdControlProdutosAnaliticosCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlProdutosCotacao.Name = "grpControlProdutosCotacao"
        Me.grpControlProdutosCotacao.Text = "Produtos da Cotação"
        Me.grpControlProdutosCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosCotacao.Name = "grdControlProdutosCotacao"
        Me.grdControlProdutosCotacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlCotacoesFinalizadas.Name = "grpControlCotacoesFinalizadas"
        Me.grpControlCotacoesFinalizadas.Text = "Cotações Finalizadas"
        Me.grpControlCotacoesFinalizadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpControlCotacoesFinalizadas.Size = New System.Drawing.Size(200, 170)
        Me.grdControlCotacoesFinalizadas.Name = "grdControlCotacoesFinalizadas"
        Me.grdControlCotacoesFinalizadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlPedidosPendentes.Name = "grpControlPedidosPendentes"
        Me.grpControlPedidosPendentes.Text = "Pedidos por Fornecedor"
        Me.grpControlPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpControlPedidosPendentes.Size = New System.Drawing.Size(200, 150)
        Me.grdControlPedidosPendentes.Name = "grdControlPedidosPendentes"
        Me.grdControlPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabGraficoPedidosPendentes.Name = "tabGraficoPedidosPendentes"
        Me.tabGraficoPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabGraficoPedidosPendentes.Size = New System.Drawing.Size(200, 220)
        Me.aba_GraficoPedidosPendentes.Name = "aba_GraficoPedidosPendentes"
        Me.aba_GraficoPedidosPendentes.Text = "Gráfico"
        Me.aba_FornecedoresPedidoPendentes.Name = "aba_FornecedoresPedidoPendentes"
        Me.aba_FornecedoresPedidoPendentes.Text = "Compras por Fornecedor"
        Me.aba_AnaliticaPedidosPendentes.Name = "aba_AnaliticaPedidosPendentes"
        Me.aba_AnaliticaPedidosPendentes.Text = "Analítico"
        Me.ChartControlProdutoPedidosPendentes.Name = "ChartControlProdutoPedidosPendentes"
        Me.ChartControlProdutoPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlTotaisProdutoPedidosFornecedores.Name = "grdControlTotaisProdutoPedidosFornecedores"
        Me.grdControlTotaisProdutoPedidosFornecedores.Dock = System.Windows.Forms.DockStyle.Right
        Me.grdControlTotaisProdutoPedidosFornecedores.Size = New System.Drawing.Size(300, 200)
        Me.grdControlFornecedoresPedidosPendentes.Name = "grdControlFornecedoresPedidosPendentes"
        Me.grdControlFornecedoresPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Text = "Período"
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl3.Size = New System.Drawing.Size(200, 52)
        Me.lblDataInicioAnaliticoPedidosPendentes.Name = "lblDataInicioAnaliticoPedidosPendentes"
        Me.lblDataInicioAnaliticoPedidosPendentes.Text = "De"
        Me.lblDataInicioAnaliticoPedidosPendentes.Size = New System.Drawing.Size(20, 20)
        Me.lblDataInicioAnaliticoPedidosPendentes.Location = New System.Drawing.Point(8, 24)
        Me.dtpInicioAnaliticaPedidosPendentes.Name = "dtpInicioAnaliticaPedidosPendentes"
        Me.dtpInicioAnaliticaPedidosPendentes.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicioAnaliticaPedidosPendentes.Location = New System.Drawing.Point(34, 24)
        Me.lblDataFinalAnaliticoPedidosPendentes.Name = "lblDataFinalAnaliticoPedidosPendentes"
        Me.lblDataFinalAnaliticoPedidosPendentes.Text = "Até"
        Me.lblDataFinalAnaliticoPedidosPendentes.Size = New System.Drawing.Size(25, 20)
        Me.lblDataFinalAnaliticoPedidosPendentes.Location = New System.Drawing.Point(140, 24)
        Me.dtpFinalAnaliticoPedidosPendentes.Name = "dtpFinalAnaliticoPedidosPendentes"
        Me.dtpFinalAnaliticoPedidosPendentes.Size = New System.Drawing.Size(100, 20)
        Me.dtpFinalAnaliticoPedidosPendentes.Location = New System.Drawing.Point(171, 24)
        Me.btnAtualizaAnalizeProdutosCotacaoFinalizada.Name = "btnAtualizaAnalizeProdutosCotacaoFinalizada"
        Me.btnAtualizaAnalizeProdutosCotacaoFinalizada.Text = "Atualizar"
        Me.btnAtualizaAnalizeProdutosCotacaoFinalizada.Size = New System.Drawing.Size(80, 20)
        Me.btnAtualizaAnalizeProdutosCotacaoFinalizada.Location = New System.Drawing.Point(277, 24)
        Me.btnImprimiAnalizeProdutosCotacaoFinalizada.Name = "btnImprimiAnalizeProdutosCotacaoFinalizada"
        Me.btnImprimiAnalizeProdutosCotacaoFinalizada.Text = "Imprimir"
        Me.btnImprimiAnalizeProdutosCotacaoFinalizada.Size = New System.Drawing.Size(80, 20)
        Me.btnImprimiAnalizeProdutosCotacaoFinalizada.Location = New System.Drawing.Point(363, 24)
        Me.btnExpandirHistoricoProdutosCotacaoFinalizada.Name = "btnExpandirHistoricoProdutosCotacaoFinalizada"
        Me.btnExpandirHistoricoProdutosCotacaoFinalizada.Text = "Expandir"
        Me.btnExpandirHistoricoProdutosCotacaoFinalizada.Size = New System.Drawing.Size(80, 20)
        Me.btnExpandirHistoricoProdutosCotacaoFinalizada.Location = New System.Drawing.Point(449, 24)
        Me.btnContrairHistoricoProdutosCotacaoFinalizada.Name = "btnContrairHistoricoProdutosCotacaoFinalizada"
        Me.btnContrairHistoricoProdutosCotacaoFinalizada.Text = "Contrair"
        Me.btnContrairHistoricoProdutosCotacaoFinalizada.Size = New System.Drawing.Size(80, 20)
        Me.btnContrairHistoricoProdutosCotacaoFinalizada.Location = New System.Drawing.Point(535, 24)
        Me.grdControlProdutosAnaliticosPedidosPendentes.Name = "grdControlProdutosAnaliticosPedidosPendentes"
        Me.grdControlProdutosAnaliticosPedidosPendentes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlProdutosPedidos.Name = "grpControlProdutosPedidos"
        Me.grpControlProdutosPedidos.Text = "Produtos do Pedido"
        Me.grpControlProdutosPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosPedidos.Name = "grdControlProdutosPedidos"
        Me.grdControlProdutosPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCotacoesAutorizadas.Name = "grpCotacoesAutorizadas"
        Me.grpCotacoesAutorizadas.Text = "Cotações Autorizadas"
        Me.grpCotacoesAutorizadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpCotacoesAutorizadas.Size = New System.Drawing.Size(200, 220)
        Me.grdControlCotacoesAutorizadas.Name = "grdControlCotacoesAutorizadas"
        Me.grdControlCotacoesAutorizadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpControlObservacao.Name = "grpControlObservacao"
        Me.grpControlObservacao.Text = "Observação"
        Me.grpControlObservacao.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpControlObservacao.Size = New System.Drawing.Size(200, 90)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Observação do pedido"
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.Size = New System.Drawing.Size(200, 16)
        Me.txtObservacaoCotacaoAutorizada.Name = "txtObservacaoCotacaoAutorizada"
        Me.txtObservacaoCotacaoAutorizada.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosCotacoesAutorizadas.Name = "grdControlProdutosCotacoesAutorizadas"
        Me.grdControlProdutosCotacoesAutorizadas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCotacoesRealizadas.Name = "grdCotacoesRealizadas"
        Me.grdCotacoesRealizadas.Text = "Pesquisa"
        Me.grdCotacoesRealizadas.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdCotacoesRealizadas.Size = New System.Drawing.Size(200, 52)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Text = "Opção"
        Me.LabelControl17.Size = New System.Drawing.Size(40, 20)
        Me.LabelControl17.Location = New System.Drawing.Point(8, 24)
        Me.cboOpcao.Name = "cboOpcao"
        Me.cboOpcao.Size = New System.Drawing.Size(140, 20)
        Me.cboOpcao.Location = New System.Drawing.Point(54, 24)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Text = "Pesquisa"
        Me.LabelControl18.Size = New System.Drawing.Size(50, 20)
        Me.LabelControl18.Location = New System.Drawing.Point(200, 24)
        Me.txtPalavraPesquisa.Name = "txtPalavraPesquisa"
        Me.txtPalavraPesquisa.Size = New System.Drawing.Size(260, 20)
        Me.txtPalavraPesquisa.Location = New System.Drawing.Point(256, 24)
        Me.btnPesquisaCotacoesPedidosRealizados.Name = "btnPesquisaCotacoesPedidosRealizados"
        Me.btnPesquisaCotacoesPedidosRealizados.Text = "Pesquisar"
        Me.btnPesquisaCotacoesPedidosRealizados.Size = New System.Drawing.Size(90, 20)
        Me.btnPesquisaCotacoesPedidosRealizados.Location = New System.Drawing.Point(522, 24)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Text = "Cotações Realizadas"
        Me.GroupControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl8.Size = New System.Drawing.Size(200, 180)
        Me.grdControlCotacoesRealizados.Name = "grdControlCotacoesRealizados"
        Me.grdControlCotacoesRealizados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Text = "Pedidos"
        Me.GroupControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl7.Size = New System.Drawing.Size(200, 150)
        Me.grdControlPedidosRealizados.Name = "grdControlPedidosRealizados"
        Me.grdControlPedidosRealizados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Text = "Produtos do Pedido"
        Me.GroupControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlProdutosPedidosRealizados.Name = "grdControlProdutosPedidosRealizados"
        Me.grdControlProdutosPedidosRealizados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.tabControlCotacao)
        Me.tabControlCotacao.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_CotacoesPendentes, Me.aba_SolicitacaoCompra, Me.aba_favorito, Me.aba_Cotacao, Me.aba_PedidosPendentes, Me.aba_FinalizaPedido, Me.aba_PedidosRealizados})
        Me.tabControlCotacao.SelectedTabPage = Me.aba_CotacoesPendentes
        Me.aba_CotacoesPendentes.Controls.Add(Me.grpControlProdutosCotacaoPendente)
        Me.aba_CotacoesPendentes.Controls.Add(Me.grpControlCotacoesPendentes)
        Me.grpControlCotacoesPendentes.Controls.Add(Me.grdControlCotacoesPendentes)
        Me.grpControlProdutosCotacaoPendente.Controls.Add(Me.grdControlProdutosCotacaoPendente)
        Me.aba_SolicitacaoCompra.Controls.Add(Me.GroupControl2)
        Me.aba_SolicitacaoCompra.Controls.Add(Me.GroupControl9)
        Me.aba_SolicitacaoCompra.Controls.Add(Me.GroupControl1)
        Me.GroupControl1.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.GroupControl9.Controls.Add(Me.txtObservacaoSolicitacaoCotacao)
        Me.GroupControl9.Controls.Add(Me.rdgOpcaoLancamento)
        Me.GroupControl2.Controls.Add(Me.grdControlProdutosSolicitacaoPendente)
        Me.aba_favorito.Controls.Add(Me.GroupControl5)
        Me.aba_favorito.Controls.Add(Me.GroupControl4)
        Me.GroupControl4.Controls.Add(Me.grdControlFavoritos)
        Me.GroupControl4.Controls.Add(Me.btnGravarTituloFavorito)
        Me.GroupControl4.Controls.Add(Me.txtTituloFavorito)
        Me.GroupControl4.Controls.Add(Me.LabelControl1)
        Me.GroupControl5.Controls.Add(Me.GroupControl11)
        Me.GroupControl5.Controls.Add(Me.GroupControl10)
        Me.GroupControl10.Controls.Add(Me.grdControlFavoritosProdutos)
        Me.GroupControl11.Controls.Add(Me.grdControlFavoritosFornecedores)
        Me.aba_Cotacao.Controls.Add(Me.grpControlProdutosCotacao)
        Me.aba_Cotacao.Controls.Add(Me.tabControlGraficoFornecedores)
        Me.aba_Cotacao.Controls.Add(Me.grdControlCotacaoFornecedores)
        Me.aba_Cotacao.Controls.Add(Me.grpControlCotacao)
        Me.grpControlCotacao.Controls.Add(Me.btnAdicionarProdutoFornecedorCotacao)
        Me.grpControlCotacao.Controls.Add(Me.txtQuantidade)
        Me.grpControlCotacao.Controls.Add(Me.lblQuantidade)
        Me.grpControlCotacao.Controls.Add(Me.txtQuantidadeEstoqueAtual)
        Me.grpControlCotacao.Controls.Add(Me.lblQtdEstoqueAtual)
        Me.grpControlCotacao.Controls.Add(Me.txtFator)
        Me.grpControlCotacao.Controls.Add(Me.lblFator)
        Me.grpControlCotacao.Controls.Add(Me.txtTipoQtd)
        Me.grpControlCotacao.Controls.Add(Me.lblTipoQtd)
        Me.grpControlCotacao.Controls.Add(Me.txtDescricaoProdutoFornecedor)
        Me.grpControlCotacao.Controls.Add(Me.lblDescricaoProdutoFornecedor)
        Me.grpControlCotacao.Controls.Add(Me.txtCodigoProdutoFornecedor)
        Me.grpControlCotacao.Controls.Add(Me.lblCodigoProdutoFornecedor)
        Me.grpControlCotacao.Controls.Add(Me.cboFornecedorProduto)
        Me.grpControlCotacao.Controls.Add(Me.lblFornecedorProduto)
        Me.grpControlCotacao.Controls.Add(Me.txtDescricaoEstoque)
        Me.grpControlCotacao.Controls.Add(Me.txtCodigoSetorEstoque)
        Me.grpControlCotacao.Controls.Add(Me.lblEstoqueSaida)
        Me.grpControlCotacao.Controls.Add(Me.txtNumeroCotacao)
        Me.grpControlCotacao.Controls.Add(Me.lblNumeroRequisicao)
        Me.tabControlGraficoFornecedores.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_Grafico, Me.aba_fornecedores, Me.aba_Analitica})
        Me.tabControlGraficoFornecedores.SelectedTabPage = Me.aba_Grafico
        Me.aba_Grafico.Controls.Add(Me.ChartControlProdutoFornecedor)
        Me.aba_Grafico.Controls.Add(Me.btnocultarGrafico)
        Me.aba_fornecedores.Controls.Add(Me.grdControlFornecedoresCotacao)
        Me.aba_Analitica.Controls.Add(Me.grdControlProdutosAnaliticosCotacao)
        Me.aba_Analitica.Controls.Add(Me.grpDataAnaliticoCotacao)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.btnContrairHistoricoCotacaoPendente)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.btnExpandirHistoricoCotacaoPendente)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.btnImprimiAnalizeProdutosCotacaoPendentes)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.btnAtualizaAnalizeProdutosCotacaoPendente)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.dtpFinalAnaliticoCotacao)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.lblDataFinalAnaliticoCotacao)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.dtpInicioAnaliticoCotacao)
        Me.grpDataAnaliticoCotacao.Controls.Add(Me.lblDataInicialAnaliticoCotacao)
        Me.grpControlProdutosCotacao.Controls.Add(Me.grdControlProdutosCotacao)
        Me.aba_PedidosPendentes.Controls.Add(Me.grpControlProdutosPedidos)
        Me.aba_PedidosPendentes.Controls.Add(Me.tabGraficoPedidosPendentes)
        Me.aba_PedidosPendentes.Controls.Add(Me.grpControlPedidosPendentes)
        Me.aba_PedidosPendentes.Controls.Add(Me.grpControlCotacoesFinalizadas)
        Me.grpControlCotacoesFinalizadas.Controls.Add(Me.grdControlCotacoesFinalizadas)
        Me.grpControlPedidosPendentes.Controls.Add(Me.grdControlPedidosPendentes)
        Me.tabGraficoPedidosPendentes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_GraficoPedidosPendentes, Me.aba_FornecedoresPedidoPendentes, Me.aba_AnaliticaPedidosPendentes})
        Me.tabGraficoPedidosPendentes.SelectedTabPage = Me.aba_GraficoPedidosPendentes
        Me.aba_GraficoPedidosPendentes.Controls.Add(Me.ChartControlProdutoPedidosPendentes)
        Me.aba_FornecedoresPedidoPendentes.Controls.Add(Me.grdControlFornecedoresPedidosPendentes)
        Me.aba_FornecedoresPedidoPendentes.Controls.Add(Me.grdControlTotaisProdutoPedidosFornecedores)
        Me.aba_AnaliticaPedidosPendentes.Controls.Add(Me.grdControlProdutosAnaliticosPedidosPendentes)
        Me.aba_AnaliticaPedidosPendentes.Controls.Add(Me.GroupControl3)
        Me.GroupControl3.Controls.Add(Me.btnContrairHistoricoProdutosCotacaoFinalizada)
        Me.GroupControl3.Controls.Add(Me.btnExpandirHistoricoProdutosCotacaoFinalizada)
        Me.GroupControl3.Controls.Add(Me.btnImprimiAnalizeProdutosCotacaoFinalizada)
        Me.GroupControl3.Controls.Add(Me.btnAtualizaAnalizeProdutosCotacaoFinalizada)
        Me.GroupControl3.Controls.Add(Me.dtpFinalAnaliticoPedidosPendentes)
        Me.GroupControl3.Controls.Add(Me.lblDataFinalAnaliticoPedidosPendentes)
        Me.GroupControl3.Controls.Add(Me.dtpInicioAnaliticaPedidosPendentes)
        Me.GroupControl3.Controls.Add(Me.lblDataInicioAnaliticoPedidosPendentes)
        Me.grpControlProdutosPedidos.Controls.Add(Me.grdControlProdutosPedidos)
        Me.aba_FinalizaPedido.Controls.Add(Me.grdControlProdutosCotacoesAutorizadas)
        Me.aba_FinalizaPedido.Controls.Add(Me.grpControlObservacao)
        Me.aba_FinalizaPedido.Controls.Add(Me.grpCotacoesAutorizadas)
        Me.grpCotacoesAutorizadas.Controls.Add(Me.grdControlCotacoesAutorizadas)
        Me.grpControlObservacao.Controls.Add(Me.txtObservacaoCotacaoAutorizada)
        Me.grpControlObservacao.Controls.Add(Me.LabelControl3)
        Me.aba_PedidosRealizados.Controls.Add(Me.GroupControl6)
        Me.aba_PedidosRealizados.Controls.Add(Me.GroupControl7)
        Me.aba_PedidosRealizados.Controls.Add(Me.GroupControl8)
        Me.aba_PedidosRealizados.Controls.Add(Me.grdCotacoesRealizadas)
        Me.grdCotacoesRealizadas.Controls.Add(Me.btnPesquisaCotacoesPedidosRealizados)
        Me.grdCotacoesRealizadas.Controls.Add(Me.txtPalavraPesquisa)
        Me.grdCotacoesRealizadas.Controls.Add(Me.LabelControl18)
        Me.grdCotacoesRealizadas.Controls.Add(Me.cboOpcao)
        Me.grdCotacoesRealizadas.Controls.Add(Me.LabelControl17)
        Me.GroupControl8.Controls.Add(Me.grdControlCotacoesRealizados)
        Me.GroupControl7.Controls.Add(Me.grdControlPedidosRealizados)
        Me.GroupControl6.Controls.Add(Me.grdControlProdutosPedidosRealizados)
        Me.txtNumeroCotacao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescricaoProdutoFornecedor.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtCodigoProdutoFornecedor.EnterMoveNextControl = True
        Me.cboFornecedorProduto.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.rdgOpcaoLancamento.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Produtos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Fornecedores")})
        Me.bgwHistoricoProduto.WorkerSupportsCancellation = True
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 720)
        Me.KeyPreview = True
        Me.Name = "frm_cotacao_compras"
        Me.Text = "Cotação de Compras"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
