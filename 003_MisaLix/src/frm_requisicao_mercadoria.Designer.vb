Partial Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_requisicao_mercadoria))
        Me.rbcontrolRequisicaoMercadoria = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizaRequisicao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnAtualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSetor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirRequisicao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRetornarRequisicao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirRequisicaoVoltaram = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnCarregaTodosProdutos = New DevExpress.XtraBars.BarSubItem()
        Me.btnTodosProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProdutosComEstoque = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSemQtd = New DevExpress.XtraBars.BarButtonItem()
        Me.rbpOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgTodosProdutos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoSemQtd = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgRetornarRequisicao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimirRequisicaoVoltaram = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rbStatusRequisicaoMercadoria = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.TabControlRequisicaoMercadoria = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_requisicao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.optAgrupamento = New DevExpress.XtraEditors.RadioGroup()
        Me.lblQtdTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndVenda = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomeOperador = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravaProduto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbSetorConsumoPerda = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.lblFatorProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.lblUndCompra = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoEstoqueEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumeroRequisicao = New DevExpress.XtraEditors.LabelControl()
        Me.cboTipoOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpDataRequisicao = New DevExpress.XtraEditors.DateEdit()
        Me.txtDescricaoEstoqueSaida = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciNumeroRequisicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataRequisicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSetorRequisicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSetorEsqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstoqueEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciObs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciListaRequisicaoLancamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFator = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciUnidadeSelecionada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_requisicaopendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosRequisicoesSelecionada = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosRequisicoesSelecionada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRequisicoesMercadoriaPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRequisicoesMercadoriaPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_solicitacoes_pendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlSolicitacoesPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSolicitacoesPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Favorito = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl5 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnSalvaFavorito = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTituloFavorito = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Realizadas = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlRealizadasProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRealizadasProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRealizadas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRealizadas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciRequisicaoRealizadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRealizadaProdutos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.rbcontrolRequisicaoMercadoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlRequisicaoMercadoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlRequisicaoMercadoria.SuspendLayout()
        Me.aba_requisicao.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetorConsumoPerda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataRequisicao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataRequisicao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNumeroRequisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataRequisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorRequisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSetorEsqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoqueEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaRequisicaoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUnidadeSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_requisicaopendentes.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutosRequisicoesSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosRequisicoesSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRequisicoesMercadoriaPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRequisicoesMercadoriaPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_solicitacoes_pendentes.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Favorito.SuspendLayout()
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl5.SuspendLayout()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Realizadas.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlRealizadasProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRealizadasProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRequisicaoRealizadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRealizadaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbcontrolRequisicaoMercadoria
        '
        Me.rbcontrolRequisicaoMercadoria.ExpandCollapseItem.Id = 0
        Me.rbcontrolRequisicaoMercadoria.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbcontrolRequisicaoMercadoria.ExpandCollapseItem, Me.btnNovo, Me.btnFinalizaRequisicao, Me.btnExcluir, Me.btnVoltar, Me.bsiGw, Me.btnAtualizar, Me.btnSetor, Me.btnImprimirRequisicao, Me.btnRetornarRequisicao, Me.btnImprimirRequisicaoVoltaram, Me.lblEmpresa, Me.btnCarregaTodosProdutos, Me.btnTodosProdutos, Me.btnProdutosComEstoque, Me.btnSemQtd})
        Me.rbcontrolRequisicaoMercadoria.Location = New System.Drawing.Point(0, 0)
        Me.rbcontrolRequisicaoMercadoria.MaxItemId = 16
        Me.rbcontrolRequisicaoMercadoria.Name = "rbcontrolRequisicaoMercadoria"
        Me.rbcontrolRequisicaoMercadoria.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rbpOperacao})
        Me.rbcontrolRequisicaoMercadoria.ShowCategoryInCaption = False
        Me.rbcontrolRequisicaoMercadoria.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbcontrolRequisicaoMercadoria.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.ShowOnMultiplePages
        Me.rbcontrolRequisicaoMercadoria.ShowToolbarCustomizeItem = False
        Me.rbcontrolRequisicaoMercadoria.Size = New System.Drawing.Size(1008, 115)
        Me.rbcontrolRequisicaoMercadoria.StatusBar = Me.rbStatusRequisicaoMercadoria
        Me.rbcontrolRequisicaoMercadoria.Toolbar.ShowCustomizeItem = False
        Me.rbcontrolRequisicaoMercadoria.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnFinalizaRequisicao
        '
        Me.btnFinalizaRequisicao.Caption = "Finaliza" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnFinalizaRequisicao.Glyph = CType(resources.GetObject("btnFinalizaRequisicao.Glyph"), System.Drawing.Image)
        Me.btnFinalizaRequisicao.Id = 2
        Me.btnFinalizaRequisicao.LargeGlyph = CType(resources.GetObject("btnFinalizaRequisicao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizaRequisicao.Name = "btnFinalizaRequisicao"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 5
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Caption = "Atualizar"
        Me.btnAtualizar.Glyph = CType(resources.GetObject("btnAtualizar.Glyph"), System.Drawing.Image)
        Me.btnAtualizar.Id = 6
        Me.btnAtualizar.LargeGlyph = CType(resources.GetObject("btnAtualizar.LargeGlyph"), System.Drawing.Image)
        Me.btnAtualizar.Name = "btnAtualizar"
        '
        'btnSetor
        '
        Me.btnSetor.Caption = "Setor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consumo/Perda"
        Me.btnSetor.Glyph = CType(resources.GetObject("btnSetor.Glyph"), System.Drawing.Image)
        Me.btnSetor.Id = 7
        Me.btnSetor.LargeGlyph = CType(resources.GetObject("btnSetor.LargeGlyph"), System.Drawing.Image)
        Me.btnSetor.Name = "btnSetor"
        '
        'btnImprimirRequisicao
        '
        Me.btnImprimirRequisicao.Caption = "Imprmir Requisição"
        Me.btnImprimirRequisicao.Glyph = CType(resources.GetObject("btnImprimirRequisicao.Glyph"), System.Drawing.Image)
        Me.btnImprimirRequisicao.Id = 8
        Me.btnImprimirRequisicao.LargeGlyph = CType(resources.GetObject("btnImprimirRequisicao.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirRequisicao.Name = "btnImprimirRequisicao"
        '
        'btnRetornarRequisicao
        '
        Me.btnRetornarRequisicao.Caption = "Retornar Requisição"
        Me.btnRetornarRequisicao.Glyph = CType(resources.GetObject("btnRetornarRequisicao.Glyph"), System.Drawing.Image)
        Me.btnRetornarRequisicao.Id = 9
        Me.btnRetornarRequisicao.LargeGlyph = CType(resources.GetObject("btnRetornarRequisicao.LargeGlyph"), System.Drawing.Image)
        Me.btnRetornarRequisicao.Name = "btnRetornarRequisicao"
        '
        'btnImprimirRequisicaoVoltaram
        '
        Me.btnImprimirRequisicaoVoltaram.Caption = "Imprimir Req. Volta"
        Me.btnImprimirRequisicaoVoltaram.Glyph = CType(resources.GetObject("btnImprimirRequisicaoVoltaram.Glyph"), System.Drawing.Image)
        Me.btnImprimirRequisicaoVoltaram.Id = 10
        Me.btnImprimirRequisicaoVoltaram.LargeGlyph = CType(resources.GetObject("btnImprimirRequisicaoVoltaram.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirRequisicaoVoltaram.Name = "btnImprimirRequisicaoVoltaram"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 11
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnCarregaTodosProdutos
        '
        Me.btnCarregaTodosProdutos.Caption = "Carregar Produtos"
        Me.btnCarregaTodosProdutos.Glyph = CType(resources.GetObject("btnCarregaTodosProdutos.Glyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutos.Id = 12
        Me.btnCarregaTodosProdutos.LargeGlyph = CType(resources.GetObject("btnCarregaTodosProdutos.LargeGlyph"), System.Drawing.Image)
        Me.btnCarregaTodosProdutos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnTodosProdutos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnProdutosComEstoque)})
        Me.btnCarregaTodosProdutos.Name = "btnCarregaTodosProdutos"
        '
        'btnTodosProdutos
        '
        Me.btnTodosProdutos.Caption = "Todos Produtos"
        Me.btnTodosProdutos.Glyph = CType(resources.GetObject("btnTodosProdutos.Glyph"), System.Drawing.Image)
        Me.btnTodosProdutos.Id = 13
        Me.btnTodosProdutos.LargeGlyph = CType(resources.GetObject("btnTodosProdutos.LargeGlyph"), System.Drawing.Image)
        Me.btnTodosProdutos.Name = "btnTodosProdutos"
        '
        'btnProdutosComEstoque
        '
        Me.btnProdutosComEstoque.Caption = "Produtos com Estoque"
        Me.btnProdutosComEstoque.Glyph = CType(resources.GetObject("btnProdutosComEstoque.Glyph"), System.Drawing.Image)
        Me.btnProdutosComEstoque.Id = 14
        Me.btnProdutosComEstoque.LargeGlyph = CType(resources.GetObject("btnProdutosComEstoque.LargeGlyph"), System.Drawing.Image)
        Me.btnProdutosComEstoque.Name = "btnProdutosComEstoque"
        '
        'btnSemQtd
        '
        Me.btnSemQtd.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sem Qtd"
        Me.btnSemQtd.Glyph = CType(resources.GetObject("btnSemQtd.Glyph"), System.Drawing.Image)
        Me.btnSemQtd.Id = 15
        Me.btnSemQtd.LargeGlyph = CType(resources.GetObject("btnSemQtd.LargeGlyph"), System.Drawing.Image)
        Me.btnSemQtd.Name = "btnSemQtd"
        '
        'rbpOperacao
        '
        Me.rbpOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.rpgTodosProdutos, Me.grupoSemQtd, Me.RibbonPageGroup5, Me.RibbonPageGroup6, Me.rpgRetornarRequisicao, Me.rpgImprimir, Me.rpgImprimirRequisicaoVoltaram, Me.RibbonPageGroup4})
        Me.rbpOperacao.Name = "rbpOperacao"
        Me.rbpOperacao.Text = "Operação"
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
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFinalizaRequisicao)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'rpgTodosProdutos
        '
        Me.rpgTodosProdutos.AllowTextClipping = False
        Me.rpgTodosProdutos.ItemLinks.Add(Me.btnCarregaTodosProdutos)
        Me.rpgTodosProdutos.Name = "rpgTodosProdutos"
        Me.rpgTodosProdutos.ShowCaptionButton = False
        '
        'grupoSemQtd
        '
        Me.grupoSemQtd.AllowTextClipping = False
        Me.grupoSemQtd.ItemLinks.Add(Me.btnSemQtd)
        Me.grupoSemQtd.Name = "grupoSemQtd"
        Me.grupoSemQtd.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAtualizar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnSetor)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'rpgRetornarRequisicao
        '
        Me.rpgRetornarRequisicao.AllowTextClipping = False
        Me.rpgRetornarRequisicao.ItemLinks.Add(Me.btnRetornarRequisicao)
        Me.rpgRetornarRequisicao.Name = "rpgRetornarRequisicao"
        Me.rpgRetornarRequisicao.ShowCaptionButton = False
        Me.rpgRetornarRequisicao.Visible = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.btnImprimirRequisicao)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        Me.rpgImprimir.Visible = False
        '
        'rpgImprimirRequisicaoVoltaram
        '
        Me.rpgImprimirRequisicaoVoltaram.AllowTextClipping = False
        Me.rpgImprimirRequisicaoVoltaram.ItemLinks.Add(Me.btnImprimirRequisicaoVoltaram)
        Me.rpgImprimirRequisicaoVoltaram.Name = "rpgImprimirRequisicaoVoltaram"
        Me.rpgImprimirRequisicaoVoltaram.ShowCaptionButton = False
        Me.rpgImprimirRequisicaoVoltaram.Visible = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'rbStatusRequisicaoMercadoria
        '
        Me.rbStatusRequisicaoMercadoria.ItemLinks.Add(Me.bsiGw)
        Me.rbStatusRequisicaoMercadoria.ItemLinks.Add(Me.lblEmpresa)
        Me.rbStatusRequisicaoMercadoria.Location = New System.Drawing.Point(0, 705)
        Me.rbStatusRequisicaoMercadoria.Name = "rbStatusRequisicaoMercadoria"
        Me.rbStatusRequisicaoMercadoria.Ribbon = Me.rbcontrolRequisicaoMercadoria
        Me.rbStatusRequisicaoMercadoria.Size = New System.Drawing.Size(1008, 25)
        '
        'TabControlRequisicaoMercadoria
        '
        Me.TabControlRequisicaoMercadoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlRequisicaoMercadoria.Location = New System.Drawing.Point(0, 115)
        Me.TabControlRequisicaoMercadoria.Name = "TabControlRequisicaoMercadoria"
        Me.TabControlRequisicaoMercadoria.SelectedTabPage = Me.aba_requisicao
        Me.TabControlRequisicaoMercadoria.Size = New System.Drawing.Size(1008, 590)
        Me.TabControlRequisicaoMercadoria.TabIndex = 2
        Me.TabControlRequisicaoMercadoria.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_requisicao, Me.aba_requisicaopendentes, Me.aba_solicitacoes_pendentes, Me.Aba_Favorito, Me.Aba_Realizadas})
        '
        'aba_requisicao
        '
        Me.aba_requisicao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_requisicao.Appearance.Header.Options.UseFont = True
        Me.aba_requisicao.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_requisicao.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_requisicao.Controls.Add(Me.LayoutControl1)
        Me.aba_requisicao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_requisicao.Image = CType(resources.GetObject("aba_requisicao.Image"), System.Drawing.Image)
        Me.aba_requisicao.Name = "aba_requisicao"
        Me.aba_requisicao.Size = New System.Drawing.Size(1002, 559)
        Me.aba_requisicao.Text = "Lançamento"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.optAgrupamento)
        Me.LayoutControl1.Controls.Add(Me.lblQtdTotal)
        Me.LayoutControl1.Controls.Add(Me.lblUndVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.lblNomeOperador)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoOperador)
        Me.LayoutControl1.Controls.Add(Me.btnGravaProduto)
        Me.LayoutControl1.Controls.Add(Me.cmbSetorConsumoPerda)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl1.Controls.Add(Me.lblEstoqueAtual)
        Me.LayoutControl1.Controls.Add(Me.lblFatorProduto)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.lblUndCompra)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoEstoqueEntrada)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroRequisicao)
        Me.LayoutControl1.Controls.Add(Me.cboTipoOperacao)
        Me.LayoutControl1.Controls.Add(Me.dtpDataRequisicao)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoEstoqueSaida)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 501, 250, 350)
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl1.TabIndex = 23
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'optAgrupamento
        '
        Me.optAgrupamento.Location = New System.Drawing.Point(844, 154)
        Me.optAgrupamento.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.optAgrupamento.Name = "optAgrupamento"
        Me.optAgrupamento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAgrupamento.Properties.Appearance.Options.UseFont = True
        Me.optAgrupamento.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "SubGrupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Grupo e SubGrupo")})
        Me.optAgrupamento.Size = New System.Drawing.Size(150, 90)
        Me.optAgrupamento.TabIndex = 20
        '
        'lblQtdTotal
        '
        Me.lblQtdTotal.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblQtdTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblQtdTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblQtdTotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblQtdTotal.Location = New System.Drawing.Point(843, 114)
        Me.lblQtdTotal.Name = "lblQtdTotal"
        Me.lblQtdTotal.Size = New System.Drawing.Size(107, 20)
        Me.lblQtdTotal.TabIndex = 16
        '
        'lblUndVenda
        '
        Me.lblUndVenda.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndVenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblUndVenda.Location = New System.Drawing.Point(789, 114)
        Me.lblUndVenda.Name = "lblUndVenda"
        Me.lblUndVenda.Size = New System.Drawing.Size(50, 20)
        Me.lblUndVenda.TabIndex = 15
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(695, 114)
        Me.txtQtdVenda.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Size = New System.Drawing.Size(90, 20)
        Me.txtQtdVenda.TabIndex = 14
        '
        'lblNomeOperador
        '
        Me.lblNomeOperador.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNomeOperador.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeOperador.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNomeOperador.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblNomeOperador.Location = New System.Drawing.Point(860, 43)
        Me.lblNomeOperador.Name = "lblNomeOperador"
        Me.lblNomeOperador.Size = New System.Drawing.Size(134, 20)
        Me.lblNomeOperador.TabIndex = 7
        '
        'txtCodigoOperador
        '
        Me.txtCodigoOperador.Enabled = False
        Me.txtCodigoOperador.EnterMoveNextControl = True
        Me.txtCodigoOperador.Location = New System.Drawing.Point(772, 43)
        Me.txtCodigoOperador.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.txtCodigoOperador.Name = "txtCodigoOperador"
        Me.txtCodigoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoOperador.Size = New System.Drawing.Size(84, 20)
        Me.txtCodigoOperador.TabIndex = 6
        '
        'btnGravaProduto
        '
        Me.btnGravaProduto.Image = CType(resources.GetObject("btnGravaProduto.Image"), System.Drawing.Image)
        Me.btnGravaProduto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaProduto.Location = New System.Drawing.Point(954, 98)
        Me.btnGravaProduto.Name = "btnGravaProduto"
        Me.btnGravaProduto.Size = New System.Drawing.Size(40, 35)
        Me.btnGravaProduto.TabIndex = 18
        Me.btnGravaProduto.Text = "SimpleButton1"
        '
        'cmbSetorConsumoPerda
        '
        Me.cmbSetorConsumoPerda.EnterMoveNextControl = True
        Me.cmbSetorConsumoPerda.Location = New System.Drawing.Point(343, 43)
        Me.cmbSetorConsumoPerda.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.cmbSetorConsumoPerda.Name = "cmbSetorConsumoPerda"
        Me.cmbSetorConsumoPerda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSetorConsumoPerda.Properties.Appearance.Options.UseFont = True
        Me.cmbSetorConsumoPerda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbSetorConsumoPerda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbSetorConsumoPerda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSetorConsumoPerda.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSetorConsumoPerda.Size = New System.Drawing.Size(134, 20)
        Me.cmbSetorConsumoPerda.TabIndex = 3
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(8, 264)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(986, 287)
        Me.grdControlProdutos.TabIndex = 19
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
        Me.grdViewProdutos.OptionsView.ShowGroupPanel = False
        '
        'lblEstoqueAtual
        '
        Me.lblEstoqueAtual.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblEstoqueAtual.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstoqueAtual.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblEstoqueAtual.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEstoqueAtual.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblEstoqueAtual.Location = New System.Drawing.Point(443, 114)
        Me.lblEstoqueAtual.Name = "lblEstoqueAtual"
        Me.lblEstoqueAtual.Size = New System.Drawing.Size(100, 20)
        Me.lblEstoqueAtual.TabIndex = 12
        '
        'lblFatorProduto
        '
        Me.lblFatorProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFatorProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatorProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFatorProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFatorProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblFatorProduto.Location = New System.Drawing.Point(389, 114)
        Me.lblFatorProduto.Name = "lblFatorProduto"
        Me.lblFatorProduto.Size = New System.Drawing.Size(50, 20)
        Me.lblFatorProduto.TabIndex = 10
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(8, 154)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Size = New System.Drawing.Size(832, 90)
        Me.txtObservacao.TabIndex = 14
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'lblUndCompra
        '
        Me.lblUndCompra.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompra.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndCompra.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblUndCompra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblUndCompra.Location = New System.Drawing.Point(641, 114)
        Me.lblUndCompra.Name = "lblUndCompra"
        Me.lblUndCompra.Size = New System.Drawing.Size(50, 20)
        Me.lblUndCompra.TabIndex = 13
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(547, 114)
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Size = New System.Drawing.Size(90, 20)
        Me.txtQtdCompra.TabIndex = 12
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricaoProduto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(132, 114)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(253, 20)
        Me.lblDescricaoProduto.TabIndex = 9
        '
        'txtDescricaoEstoqueEntrada
        '
        Me.txtDescricaoEstoqueEntrada.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueEntrada.Location = New System.Drawing.Point(631, 43)
        Me.txtDescricaoEstoqueEntrada.Name = "txtDescricaoEstoqueEntrada"
        Me.txtDescricaoEstoqueEntrada.Properties.AllowMouseWheel = False
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoqueEntrada.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEstoqueEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoqueEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoqueEntrada.Properties.HideSelection = False
        Me.txtDescricaoEstoqueEntrada.Properties.ReadOnly = True
        Me.txtDescricaoEstoqueEntrada.Size = New System.Drawing.Size(137, 20)
        Me.txtDescricaoEstoqueEntrada.TabIndex = 5
        '
        'lblNumeroRequisicao
        '
        Me.lblNumeroRequisicao.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroRequisicao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroRequisicao.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroRequisicao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroRequisicao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.lblNumeroRequisicao.Location = New System.Drawing.Point(8, 43)
        Me.lblNumeroRequisicao.Name = "lblNumeroRequisicao"
        Me.lblNumeroRequisicao.Size = New System.Drawing.Size(102, 20)
        Me.lblNumeroRequisicao.TabIndex = 0
        '
        'cboTipoOperacao
        '
        Me.cboTipoOperacao.EnterMoveNextControl = True
        Me.cboTipoOperacao.Location = New System.Drawing.Point(219, 43)
        Me.cboTipoOperacao.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.cboTipoOperacao.Name = "cboTipoOperacao"
        Me.cboTipoOperacao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.cboTipoOperacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoOperacao.Properties.Appearance.Options.UseBackColor = True
        Me.cboTipoOperacao.Properties.Appearance.Options.UseFont = True
        Me.cboTipoOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboTipoOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboTipoOperacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoOperacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoOperacao.Size = New System.Drawing.Size(120, 20)
        Me.cboTipoOperacao.TabIndex = 2
        '
        'dtpDataRequisicao
        '
        Me.dtpDataRequisicao.EditValue = New Date(2016, 2, 12, 9, 32, 45, 474)
        Me.dtpDataRequisicao.EnterMoveNextControl = True
        Me.dtpDataRequisicao.Location = New System.Drawing.Point(114, 43)
        Me.dtpDataRequisicao.Name = "dtpDataRequisicao"
        Me.dtpDataRequisicao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDataRequisicao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataRequisicao.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDataRequisicao.Properties.Appearance.Options.UseFont = True
        Me.dtpDataRequisicao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataRequisicao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataRequisicao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataRequisicao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataRequisicao.Size = New System.Drawing.Size(101, 20)
        Me.dtpDataRequisicao.TabIndex = 1
        '
        'txtDescricaoEstoqueSaida
        '
        Me.txtDescricaoEstoqueSaida.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueSaida.Location = New System.Drawing.Point(481, 43)
        Me.txtDescricaoEstoqueSaida.Name = "txtDescricaoEstoqueSaida"
        Me.txtDescricaoEstoqueSaida.Properties.AllowMouseWheel = False
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoEstoqueSaida.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoEstoqueSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoEstoqueSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoEstoqueSaida.Properties.HideSelection = False
        Me.txtDescricaoEstoqueSaida.Properties.ReadOnly = True
        Me.txtDescricaoEstoqueSaida.Size = New System.Drawing.Size(146, 20)
        Me.txtDescricaoEstoqueSaida.TabIndex = 4
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(8, 114)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoProduto.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CustomizationFormText = "Dados da Requisição"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciNumeroRequisicao, Me.lciDataRequisicao, Me.lciSetorRequisicao, Me.lciSetorEsqueSaida, Me.lciEstoqueEntrada, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 71)
        Me.LayoutControlGroup2.Text = "Dados da Requisição"
        '
        'lciNumeroRequisicao
        '
        Me.lciNumeroRequisicao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciNumeroRequisicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciNumeroRequisicao.Control = Me.lblNumeroRequisicao
        Me.lciNumeroRequisicao.CustomizationFormText = "Nº Requisição"
        Me.lciNumeroRequisicao.Location = New System.Drawing.Point(0, 0)
        Me.lciNumeroRequisicao.MaxSize = New System.Drawing.Size(128, 60)
        Me.lciNumeroRequisicao.MinSize = New System.Drawing.Size(1, 33)
        Me.lciNumeroRequisicao.Name = "lciNumeroRequisicao"
        Me.lciNumeroRequisicao.Size = New System.Drawing.Size(106, 40)
        Me.lciNumeroRequisicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciNumeroRequisicao.Text = "Nº Requisição"
        Me.lciNumeroRequisicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciNumeroRequisicao.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciDataRequisicao
        '
        Me.lciDataRequisicao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDataRequisicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciDataRequisicao.Control = Me.dtpDataRequisicao
        Me.lciDataRequisicao.CustomizationFormText = "Data Requisição"
        Me.lciDataRequisicao.Location = New System.Drawing.Point(106, 0)
        Me.lciDataRequisicao.MaxSize = New System.Drawing.Size(144, 60)
        Me.lciDataRequisicao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciDataRequisicao.Name = "lciDataRequisicao"
        Me.lciDataRequisicao.Size = New System.Drawing.Size(105, 40)
        Me.lciDataRequisicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataRequisicao.Text = "Data Requisição"
        Me.lciDataRequisicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataRequisicao.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciSetorRequisicao
        '
        Me.lciSetorRequisicao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSetorRequisicao.AppearanceItemCaption.Options.UseFont = True
        Me.lciSetorRequisicao.Control = Me.cboTipoOperacao
        Me.lciSetorRequisicao.CustomizationFormText = "Setor Requisição"
        Me.lciSetorRequisicao.Location = New System.Drawing.Point(211, 0)
        Me.lciSetorRequisicao.MinSize = New System.Drawing.Size(124, 40)
        Me.lciSetorRequisicao.Name = "lciSetorRequisicao"
        Me.lciSetorRequisicao.Size = New System.Drawing.Size(124, 40)
        Me.lciSetorRequisicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetorRequisicao.Text = "Setor Requisição"
        Me.lciSetorRequisicao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorRequisicao.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciSetorEsqueSaida
        '
        Me.lciSetorEsqueSaida.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciSetorEsqueSaida.AppearanceItemCaption.Options.UseFont = True
        Me.lciSetorEsqueSaida.Control = Me.txtDescricaoEstoqueSaida
        Me.lciSetorEsqueSaida.CustomizationFormText = "Estoque Saída"
        Me.lciSetorEsqueSaida.Location = New System.Drawing.Point(473, 0)
        Me.lciSetorEsqueSaida.MinSize = New System.Drawing.Size(124, 40)
        Me.lciSetorEsqueSaida.Name = "lciSetorEsqueSaida"
        Me.lciSetorEsqueSaida.Size = New System.Drawing.Size(150, 40)
        Me.lciSetorEsqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSetorEsqueSaida.Text = "Estoque Saída"
        Me.lciSetorEsqueSaida.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSetorEsqueSaida.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciEstoqueEntrada
        '
        Me.lciEstoqueEntrada.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEstoqueEntrada.AppearanceItemCaption.Options.UseFont = True
        Me.lciEstoqueEntrada.Control = Me.txtDescricaoEstoqueEntrada
        Me.lciEstoqueEntrada.CustomizationFormText = "Estoque Entrada"
        Me.lciEstoqueEntrada.Location = New System.Drawing.Point(623, 0)
        Me.lciEstoqueEntrada.MinSize = New System.Drawing.Size(124, 40)
        Me.lciEstoqueEntrada.Name = "lciEstoqueEntrada"
        Me.lciEstoqueEntrada.Size = New System.Drawing.Size(141, 40)
        Me.lciEstoqueEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoqueEntrada.Text = "Estoque Entrada"
        Me.lciEstoqueEntrada.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstoqueEntrada.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.cmbSetorConsumoPerda
        Me.LayoutControlItem5.CustomizationFormText = "Setor Consumo/Perda"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(335, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(154, 60)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Setor Consumo/Perda"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.txtCodigoOperador
        Me.LayoutControlItem7.CustomizationFormText = "Operador(F2)"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(764, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(88, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Operador(F2)"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.lblNomeOperador
        Me.LayoutControlItem8.CustomizationFormText = "Nome Operador"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(852, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(138, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Nome Operador"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CustomizationFormText = "Dados Produto"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigoProduto, Me.lciDescricaoProduto, Me.lciEstoque, Me.lciObs, Me.lciListaRequisicaoLancamento, Me.LayoutControlItem6, Me.lciFator, Me.lciUnidadeSelecionada, Me.lciQtd, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1002, 488)
        Me.LayoutControlGroup3.Text = "Dados Produto"
        '
        'lciCodigoProduto
        '
        Me.lciCodigoProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciCodigoProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciCodigoProduto.Control = Me.txtCodigoProduto
        Me.lciCodigoProduto.CustomizationFormText = "Código (F2-Procura)"
        Me.lciCodigoProduto.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoProduto.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.MinSize = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.Name = "lciCodigoProduto"
        Me.lciCodigoProduto.Size = New System.Drawing.Size(124, 40)
        Me.lciCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoProduto.Text = "Código (F2-Procura)"
        Me.lciCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoProduto.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciDescricaoProduto
        '
        Me.lciDescricaoProduto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciDescricaoProduto.AppearanceItemCaption.Options.UseFont = True
        Me.lciDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.lciDescricaoProduto.CustomizationFormText = "Descrição do Produto"
        Me.lciDescricaoProduto.Location = New System.Drawing.Point(124, 0)
        Me.lciDescricaoProduto.MinSize = New System.Drawing.Size(4, 33)
        Me.lciDescricaoProduto.Name = "lciDescricaoProduto"
        Me.lciDescricaoProduto.Size = New System.Drawing.Size(257, 40)
        Me.lciDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoProduto.Text = "Descrição do Produto"
        Me.lciDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoProduto.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciEstoque
        '
        Me.lciEstoque.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciEstoque.AppearanceItemCaption.Options.UseFont = True
        Me.lciEstoque.Control = Me.lblEstoqueAtual
        Me.lciEstoque.CustomizationFormText = "Estoque"
        Me.lciEstoque.Location = New System.Drawing.Point(435, 0)
        Me.lciEstoque.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciEstoque.MinSize = New System.Drawing.Size(104, 40)
        Me.lciEstoque.Name = "lciEstoque"
        Me.lciEstoque.Size = New System.Drawing.Size(104, 40)
        Me.lciEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciEstoque.Text = "Estoque"
        Me.lciEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciEstoque.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciObs
        '
        Me.lciObs.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciObs.AppearanceItemCaption.Options.UseFont = True
        Me.lciObs.Control = Me.txtObservacao
        Me.lciObs.CustomizationFormText = "Observação"
        Me.lciObs.Location = New System.Drawing.Point(0, 40)
        Me.lciObs.MaxSize = New System.Drawing.Size(0, 110)
        Me.lciObs.MinSize = New System.Drawing.Size(129, 110)
        Me.lciObs.Name = "lciObs"
        Me.lciObs.Size = New System.Drawing.Size(836, 110)
        Me.lciObs.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciObs.Text = "Observação"
        Me.lciObs.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciObs.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciListaRequisicaoLancamento
        '
        Me.lciListaRequisicaoLancamento.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciListaRequisicaoLancamento.AppearanceItemCaption.Options.UseFont = True
        Me.lciListaRequisicaoLancamento.Control = Me.grdControlProdutos
        Me.lciListaRequisicaoLancamento.CustomizationFormText = "Lista de Produtos"
        Me.lciListaRequisicaoLancamento.Location = New System.Drawing.Point(0, 150)
        Me.lciListaRequisicaoLancamento.Name = "lciListaRequisicaoLancamento"
        Me.lciListaRequisicaoLancamento.Size = New System.Drawing.Size(990, 307)
        Me.lciListaRequisicaoLancamento.Text = "Lista de Produtos"
        Me.lciListaRequisicaoLancamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciListaRequisicaoLancamento.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnGravaProduto
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(946, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = " "
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'lciFator
        '
        Me.lciFator.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciFator.AppearanceItemCaption.Options.UseFont = True
        Me.lciFator.Control = Me.lblFatorProduto
        Me.lciFator.CustomizationFormText = "Fator"
        Me.lciFator.Location = New System.Drawing.Point(381, 0)
        Me.lciFator.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciFator.MinSize = New System.Drawing.Size(54, 40)
        Me.lciFator.Name = "lciFator"
        Me.lciFator.Size = New System.Drawing.Size(54, 40)
        Me.lciFator.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFator.Text = "Fator"
        Me.lciFator.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFator.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciUnidadeSelecionada
        '
        Me.lciUnidadeSelecionada.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciUnidadeSelecionada.AppearanceItemCaption.Options.UseFont = True
        Me.lciUnidadeSelecionada.Control = Me.lblUndCompra
        Me.lciUnidadeSelecionada.CustomizationFormText = "Und"
        Me.lciUnidadeSelecionada.Location = New System.Drawing.Point(633, 0)
        Me.lciUnidadeSelecionada.MaxSize = New System.Drawing.Size(54, 40)
        Me.lciUnidadeSelecionada.MinSize = New System.Drawing.Size(54, 40)
        Me.lciUnidadeSelecionada.Name = "lciUnidadeSelecionada"
        Me.lciUnidadeSelecionada.Size = New System.Drawing.Size(54, 40)
        Me.lciUnidadeSelecionada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciUnidadeSelecionada.Text = "Und"
        Me.lciUnidadeSelecionada.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciUnidadeSelecionada.TextSize = New System.Drawing.Size(125, 13)
        '
        'lciQtd
        '
        Me.lciQtd.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciQtd.AppearanceItemCaption.Options.UseFont = True
        Me.lciQtd.Control = Me.txtQtdCompra
        Me.lciQtd.CustomizationFormText = "Qtd"
        Me.lciQtd.Location = New System.Drawing.Point(539, 0)
        Me.lciQtd.MaxSize = New System.Drawing.Size(94, 40)
        Me.lciQtd.MinSize = New System.Drawing.Size(94, 40)
        Me.lciQtd.Name = "lciQtd"
        Me.lciQtd.Size = New System.Drawing.Size(94, 40)
        Me.lciQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciQtd.Text = "Qtd Compra"
        Me.lciQtd.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciQtd.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.txtQtdVenda
        Me.LayoutControlItem9.CustomizationFormText = "Qtd.Venda"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(687, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Qtd.Venda"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.lblUndVenda
        Me.LayoutControlItem10.CustomizationFormText = "Und"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(781, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Und"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.lblQtdTotal
        Me.LayoutControlItem11.CustomizationFormText = "Total"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(835, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(111, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(111, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(111, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Total"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(125, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.Control = Me.optAgrupamento
        Me.LayoutControlItem12.CustomizationFormText = "Modo Visualização"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(836, 40)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(154, 110)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(154, 110)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(154, 110)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Modo Visualização"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(125, 13)
        '
        'aba_requisicaopendentes
        '
        Me.aba_requisicaopendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_requisicaopendentes.Appearance.Header.Options.UseFont = True
        Me.aba_requisicaopendentes.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_requisicaopendentes.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_requisicaopendentes.Controls.Add(Me.LayoutControl2)
        Me.aba_requisicaopendentes.Image = CType(resources.GetObject("aba_requisicaopendentes.Image"), System.Drawing.Image)
        Me.aba_requisicaopendentes.Name = "aba_requisicaopendentes"
        Me.aba_requisicaopendentes.Size = New System.Drawing.Size(1002, 559)
        Me.aba_requisicaopendentes.Text = "Requisições Pendentes"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutosRequisicoesSelecionada)
        Me.LayoutControl2.Controls.Add(Me.grdControlRequisicoesMercadoriaPendentes)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup4
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl2.TabIndex = 25
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutosRequisicoesSelecionada
        '
        Me.grdControlProdutosRequisicoesSelecionada.Location = New System.Drawing.Point(2, 299)
        Me.grdControlProdutosRequisicoesSelecionada.MainView = Me.grdViewProdutosRequisicoesSelecionada
        Me.grdControlProdutosRequisicoesSelecionada.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlProdutosRequisicoesSelecionada.Name = "grdControlProdutosRequisicoesSelecionada"
        Me.grdControlProdutosRequisicoesSelecionada.Size = New System.Drawing.Size(998, 258)
        Me.grdControlProdutosRequisicoesSelecionada.TabIndex = 25
        Me.grdControlProdutosRequisicoesSelecionada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosRequisicoesSelecionada})
        '
        'grdViewProdutosRequisicoesSelecionada
        '
        Me.grdViewProdutosRequisicoesSelecionada.GridControl = Me.grdControlProdutosRequisicoesSelecionada
        Me.grdViewProdutosRequisicoesSelecionada.Name = "grdViewProdutosRequisicoesSelecionada"
        Me.grdViewProdutosRequisicoesSelecionada.OptionsView.ShowGroupPanel = False
        '
        'grdControlRequisicoesMercadoriaPendentes
        '
        Me.grdControlRequisicoesMercadoriaPendentes.Location = New System.Drawing.Point(2, 21)
        Me.grdControlRequisicoesMercadoriaPendentes.MainView = Me.grdViewRequisicoesMercadoriaPendentes
        Me.grdControlRequisicoesMercadoriaPendentes.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlRequisicoesMercadoriaPendentes.Name = "grdControlRequisicoesMercadoriaPendentes"
        Me.grdControlRequisicoesMercadoriaPendentes.Size = New System.Drawing.Size(998, 258)
        Me.grdControlRequisicoesMercadoriaPendentes.TabIndex = 23
        Me.grdControlRequisicoesMercadoriaPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRequisicoesMercadoriaPendentes})
        '
        'grdViewRequisicoesMercadoriaPendentes
        '
        Me.grdViewRequisicoesMercadoriaPendentes.GridControl = Me.grdControlRequisicoesMercadoriaPendentes
        Me.grdViewRequisicoesMercadoriaPendentes.Name = "grdViewRequisicoesMercadoriaPendentes"
        Me.grdViewRequisicoesMercadoriaPendentes.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.grdControlRequisicoesMercadoriaPendentes
        Me.LayoutControlItem1.CustomizationFormText = "Requisição Pendentes"
        Me.LayoutControlItem1.Image = CType(resources.GetObject("LayoutControlItem1.Image"), System.Drawing.Image)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1002, 281)
        Me.LayoutControlItem1.Text = "Requisição Pendentes (Dublo Click ou Enter carrega a requisição para continuar o " & _
            "lançamento)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(553, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.grdControlProdutosRequisicoesSelecionada
        Me.LayoutControlItem3.CustomizationFormText = "Produtos Selecionados"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 281)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(1002, 278)
        Me.LayoutControlItem3.Text = "Produtos Selecionados"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(553, 13)
        '
        'aba_solicitacoes_pendentes
        '
        Me.aba_solicitacoes_pendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_solicitacoes_pendentes.Appearance.Header.Options.UseFont = True
        Me.aba_solicitacoes_pendentes.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_solicitacoes_pendentes.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_solicitacoes_pendentes.Controls.Add(Me.LayoutControl3)
        Me.aba_solicitacoes_pendentes.Image = CType(resources.GetObject("aba_solicitacoes_pendentes.Image"), System.Drawing.Image)
        Me.aba_solicitacoes_pendentes.Name = "aba_solicitacoes_pendentes"
        Me.aba_solicitacoes_pendentes.Size = New System.Drawing.Size(1002, 559)
        Me.aba_solicitacoes_pendentes.Text = "Solicitações Pendentes"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosSolicitacoesPendentes)
        Me.LayoutControl3.Controls.Add(Me.grdControlSolicitacoesPendentes)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup5
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl3.TabIndex = 27
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlProdutosSolicitacoesPendentes
        '
        Me.grdControlProdutosSolicitacoesPendentes.Location = New System.Drawing.Point(2, 314)
        Me.grdControlProdutosSolicitacoesPendentes.MainView = Me.grdViewProdutosSolicitacoesPendentes
        Me.grdControlProdutosSolicitacoesPendentes.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlProdutosSolicitacoesPendentes.Name = "grdControlProdutosSolicitacoesPendentes"
        Me.grdControlProdutosSolicitacoesPendentes.Size = New System.Drawing.Size(998, 243)
        Me.grdControlProdutosSolicitacoesPendentes.TabIndex = 25
        Me.grdControlProdutosSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosSolicitacoesPendentes})
        '
        'grdViewProdutosSolicitacoesPendentes
        '
        Me.grdViewProdutosSolicitacoesPendentes.GridControl = Me.grdControlProdutosSolicitacoesPendentes
        Me.grdViewProdutosSolicitacoesPendentes.Name = "grdViewProdutosSolicitacoesPendentes"
        Me.grdViewProdutosSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
        '
        'grdControlSolicitacoesPendentes
        '
        Me.grdControlSolicitacoesPendentes.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSolicitacoesPendentes.MainView = Me.grdViewSolicitacoesPendentes
        Me.grdControlSolicitacoesPendentes.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlSolicitacoesPendentes.Name = "grdControlSolicitacoesPendentes"
        Me.grdControlSolicitacoesPendentes.Size = New System.Drawing.Size(998, 273)
        Me.grdControlSolicitacoesPendentes.TabIndex = 23
        Me.grdControlSolicitacoesPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSolicitacoesPendentes})
        '
        'grdViewSolicitacoesPendentes
        '
        Me.grdViewSolicitacoesPendentes.GridControl = Me.grdControlSolicitacoesPendentes
        Me.grdViewSolicitacoesPendentes.Name = "grdViewSolicitacoesPendentes"
        Me.grdViewSolicitacoesPendentes.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.grdControlSolicitacoesPendentes
        Me.LayoutControlItem2.CustomizationFormText = "Lista de Solicitações Pendentes"
        Me.LayoutControlItem2.Image = CType(resources.GetObject("LayoutControlItem2.Image"), System.Drawing.Image)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(1002, 296)
        Me.LayoutControlItem2.Text = "Lista de Solicitações Pendentes (Duplo Click ou Enter carrega a solicitação para " & _
            "lançamento)"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(541, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.grdControlProdutosSolicitacoesPendentes
        Me.LayoutControlItem4.CustomizationFormText = "Lista de Produtos da Solicitações Selecionada"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(1002, 263)
        Me.LayoutControlItem4.Text = "Lista de Produtos da Solicitações Selecionada"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(541, 13)
        '
        'Aba_Favorito
        '
        Me.Aba_Favorito.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Favorito.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Favorito.Controls.Add(Me.LayoutControl5)
        Me.Aba_Favorito.Image = CType(resources.GetObject("Aba_Favorito.Image"), System.Drawing.Image)
        Me.Aba_Favorito.Name = "Aba_Favorito"
        Me.Aba_Favorito.Size = New System.Drawing.Size(1002, 559)
        Me.Aba_Favorito.Text = "Favoritos"
        '
        'LayoutControl5
        '
        Me.LayoutControl5.AllowCustomizationMenu = False
        Me.LayoutControl5.Controls.Add(Me.grdControlProdutosFavoritos)
        Me.LayoutControl5.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl5.Controls.Add(Me.btnSalvaFavorito)
        Me.LayoutControl5.Controls.Add(Me.txtTituloFavorito)
        Me.LayoutControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl5.Name = "LayoutControl5"
        Me.LayoutControl5.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl5.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl5.Root = Me.LayoutControlGroup7
        Me.LayoutControl5.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl5.TabIndex = 0
        Me.LayoutControl5.Text = "LayoutControl5"
        '
        'grdControlProdutosFavoritos
        '
        Me.grdControlProdutosFavoritos.Location = New System.Drawing.Point(2, 339)
        Me.grdControlProdutosFavoritos.MainView = Me.grdViewProdutosFavoritos
        Me.grdControlProdutosFavoritos.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlProdutosFavoritos.Name = "grdControlProdutosFavoritos"
        Me.grdControlProdutosFavoritos.Size = New System.Drawing.Size(998, 218)
        Me.grdControlProdutosFavoritos.TabIndex = 7
        Me.grdControlProdutosFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosFavoritos})
        '
        'grdViewProdutosFavoritos
        '
        Me.grdViewProdutosFavoritos.GridControl = Me.grdControlProdutosFavoritos
        Me.grdViewProdutosFavoritos.Name = "grdViewProdutosFavoritos"
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Location = New System.Drawing.Point(2, 58)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(998, 261)
        Me.grdControlFavoritos.TabIndex = 6
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        '
        'btnSalvaFavorito
        '
        Me.btnSalvaFavorito.Image = CType(resources.GetObject("btnSalvaFavorito.Image"), System.Drawing.Image)
        Me.btnSalvaFavorito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSalvaFavorito.Location = New System.Drawing.Point(960, 2)
        Me.btnSalvaFavorito.Name = "btnSalvaFavorito"
        Me.btnSalvaFavorito.Size = New System.Drawing.Size(40, 35)
        Me.btnSalvaFavorito.TabIndex = 5
        Me.btnSalvaFavorito.Text = "SimpleButton1"
        '
        'txtTituloFavorito
        '
        Me.txtTituloFavorito.Location = New System.Drawing.Point(2, 18)
        Me.txtTituloFavorito.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.txtTituloFavorito.Name = "txtTituloFavorito"
        Me.txtTituloFavorito.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloFavorito.Properties.Appearance.Options.UseFont = True
        Me.txtTituloFavorito.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloFavorito.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloFavorito.Size = New System.Drawing.Size(954, 20)
        Me.txtTituloFavorito.TabIndex = 4
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup7.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup7.CustomizationFormText = "LayoutControlGroup7"
        Me.LayoutControlGroup7.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup7.GroupBordersVisible = False
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup7.Text = "LayoutControlGroup7"
        Me.LayoutControlGroup7.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtTituloFavorito
        Me.LayoutControlItem13.CustomizationFormText = "Título"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(958, 40)
        Me.LayoutControlItem13.Text = "Título"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(490, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.btnSalvaFavorito
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(958, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(44, 39)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdControlFavoritos
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(1002, 281)
        Me.LayoutControlItem15.Text = "Listagem de Favoritos (Delete = Exclui Favorito Duplo Click ou Enter=Carrega Favo" & _
            "rito)"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(490, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.grdControlProdutosFavoritos
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 321)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(1002, 238)
        Me.LayoutControlItem16.Text = "Listagem de Produtos (Delete= Exclui Favoritos)"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(490, 13)
        '
        'Aba_Realizadas
        '
        Me.Aba_Realizadas.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Realizadas.Appearance.Header.Options.UseFont = True
        Me.Aba_Realizadas.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Realizadas.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Realizadas.Controls.Add(Me.LayoutControl4)
        Me.Aba_Realizadas.Image = CType(resources.GetObject("Aba_Realizadas.Image"), System.Drawing.Image)
        Me.Aba_Realizadas.Name = "Aba_Realizadas"
        Me.Aba_Realizadas.Size = New System.Drawing.Size(1002, 559)
        Me.Aba_Realizadas.Text = "Requisições Realizadas"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.AllowCustomizationMenu = False
        Me.LayoutControl4.Controls.Add(Me.grdControlRealizadasProduto)
        Me.LayoutControl4.Controls.Add(Me.grdControlRealizadas)
        Me.LayoutControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.Root = Me.LayoutControlGroup6
        Me.LayoutControl4.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl4.TabIndex = 0
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'grdControlRealizadasProduto
        '
        Me.grdControlRealizadasProduto.Location = New System.Drawing.Point(2, 311)
        Me.grdControlRealizadasProduto.MainView = Me.grdViewRealizadasProduto
        Me.grdControlRealizadasProduto.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlRealizadasProduto.Name = "grdControlRealizadasProduto"
        Me.grdControlRealizadasProduto.Size = New System.Drawing.Size(998, 246)
        Me.grdControlRealizadasProduto.TabIndex = 5
        Me.grdControlRealizadasProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRealizadasProduto})
        '
        'grdViewRealizadasProduto
        '
        Me.grdViewRealizadasProduto.GridControl = Me.grdControlRealizadasProduto
        Me.grdViewRealizadasProduto.Name = "grdViewRealizadasProduto"
        '
        'grdControlRealizadas
        '
        Me.grdControlRealizadas.Location = New System.Drawing.Point(2, 21)
        Me.grdControlRealizadas.MainView = Me.grdViewRealizadas
        Me.grdControlRealizadas.MenuManager = Me.rbcontrolRequisicaoMercadoria
        Me.grdControlRealizadas.Name = "grdControlRealizadas"
        Me.grdControlRealizadas.Size = New System.Drawing.Size(998, 270)
        Me.grdControlRealizadas.TabIndex = 4
        Me.grdControlRealizadas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRealizadas})
        '
        'grdViewRealizadas
        '
        Me.grdViewRealizadas.GridControl = Me.grdControlRealizadas
        Me.grdViewRealizadas.Name = "grdViewRealizadas"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "LayoutControlGroup6"
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRequisicaoRealizadas, Me.lciRealizadaProdutos})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup6.Text = "LayoutControlGroup6"
        Me.LayoutControlGroup6.TextVisible = False
        '
        'lciRequisicaoRealizadas
        '
        Me.lciRequisicaoRealizadas.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRequisicaoRealizadas.AppearanceItemCaption.Options.UseFont = True
        Me.lciRequisicaoRealizadas.Control = Me.grdControlRealizadas
        Me.lciRequisicaoRealizadas.CustomizationFormText = "Requisições Realizadas"
        Me.lciRequisicaoRealizadas.Image = CType(resources.GetObject("lciRequisicaoRealizadas.Image"), System.Drawing.Image)
        Me.lciRequisicaoRealizadas.Location = New System.Drawing.Point(0, 0)
        Me.lciRequisicaoRealizadas.Name = "lciRequisicaoRealizadas"
        Me.lciRequisicaoRealizadas.Size = New System.Drawing.Size(1002, 293)
        Me.lciRequisicaoRealizadas.Text = "Requisições Realizadas (Para excluir a requisição selecione na lista e pressione " & _
            "Delete)"
        Me.lciRequisicaoRealizadas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRequisicaoRealizadas.TextSize = New System.Drawing.Size(511, 16)
        '
        'lciRealizadaProdutos
        '
        Me.lciRealizadaProdutos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciRealizadaProdutos.AppearanceItemCaption.Options.UseFont = True
        Me.lciRealizadaProdutos.Control = Me.grdControlRealizadasProduto
        Me.lciRealizadaProdutos.CustomizationFormText = "Produtos"
        Me.lciRealizadaProdutos.Location = New System.Drawing.Point(0, 293)
        Me.lciRealizadaProdutos.Name = "lciRealizadaProdutos"
        Me.lciRealizadaProdutos.Size = New System.Drawing.Size(1002, 266)
        Me.lciRealizadaProdutos.Text = "Produtos"
        Me.lciRealizadaProdutos.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRealizadaProdutos.TextSize = New System.Drawing.Size(511, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_requisicao_mercadoria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.TabControlRequisicaoMercadoria)
        Me.Controls.Add(Me.rbStatusRequisicaoMercadoria)
        Me.Controls.Add(Me.rbcontrolRequisicaoMercadoria)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_requisicao_mercadoria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Requisição de Mercadoria"
        CType(Me.rbcontrolRequisicaoMercadoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlRequisicaoMercadoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlRequisicaoMercadoria.ResumeLayout(False)
        Me.aba_requisicao.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.optAgrupamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetorConsumoPerda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataRequisicao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataRequisicao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNumeroRequisicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataRequisicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorRequisicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSetorEsqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoqueEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciObs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaRequisicaoLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUnidadeSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_requisicaopendentes.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutosRequisicoesSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosRequisicoesSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRequisicoesMercadoriaPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRequisicoesMercadoriaPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_solicitacoes_pendentes.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.grdControlProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSolicitacoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Favorito.ResumeLayout(False)
        CType(Me.LayoutControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl5.ResumeLayout(False)
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloFavorito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Realizadas.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.grdControlRealizadasProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRealizadasProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRequisicaoRealizadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRealizadaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
