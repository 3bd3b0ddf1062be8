Partial Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_producao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.rbControlProducao = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovoProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizaProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.bsItemDelExclui = New DevExpress.XtraBars.BarStaticItem()
        Me.bsSubItemImprimir = New DevExpress.XtraBars.BarSubItem()
        Me.btnImprimirReceitaProducao = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.rpbOperacao = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovoProducao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgFinalizarProducao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExcluirProducao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimirProducao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rsBarProducao = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.TabControlProdutoProducao = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_producao = New DevExpress.XtraTab.XtraTabPage()
        Me.layoutControlAbaProducao = New DevExpress.XtraLayout.LayoutControl()
        Me.lblEspacoProducao = New DevExpress.XtraEditors.LabelControl()
        Me.btnAbreConsultaEstoqueEntrada = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAbreConsultaEstoqueSaida = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPerda = New DevExpress.XtraEditors.LabelControl()
        Me.txtRendimentoReceita = New DevExpress.XtraEditors.TextEdit()
        Me.dtgProducao = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlProdutoProducao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoProducao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblTipoOperacao = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoEstoqueEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoqueEntrada = New DevExpress.XtraEditors.TextEdit()
        Me.lblCodigoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.dtpDataVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantidadeProducao = New DevExpress.XtraEditors.TextEdit()
        Me.lblDias = New DevExpress.XtraEditors.LabelControl()
        Me.txtQuantidadeEstoqueAtual = New DevExpress.XtraEditors.TextEdit()
        Me.lblTipoQtd = New DevExpress.XtraEditors.LabelControl()
        Me.txtTipoQtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblQtdEstoqueAtual = New DevExpress.XtraEditors.LabelControl()
        Me.txtDias = New DevExpress.XtraEditors.TextEdit()
        Me.lblQtdEstoqueRequisicao = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarProdutoProducao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroProducao = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoEstoqueSaida = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoqueSaida = New DevExpress.XtraEditors.TextEdit()
        Me.layoutControlGroupProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupCamposProducao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemlblCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblDias = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblTipoOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblTipoQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblPerda = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnAdicionarProdutoProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtQuantidadeEstoqueAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtRendimentoReceita = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtTipoQtd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemdtgVencimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDias = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblQtdEstoqueRequisicao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtQuantidadeProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblQtdEstoqueAtual = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoEstoqueEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoEstoqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtNumeroProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemdtgProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupListaProduto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemListaProducao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_producaopendente = New DevExpress.XtraTab.XtraTabPage()
        Me.layoutControlAbaProducaoPendente = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutoProducaoSelecionada = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoProducaoSelecionada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlProducaoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProducaoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupAbaProducoesPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemListaProdutosProducaoSelecionada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupListaProducaoPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemListaProducaoPendente = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.rbControlProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControlProdutoProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlProdutoProducao.SuspendLayout()
        Me.aba_producao.SuspendLayout()
        CType(Me.layoutControlAbaProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlAbaProducao.SuspendLayout()
        CType(Me.txtRendimentoReceita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgProducao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtgProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutoProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSetorEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidadeProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuantidadeEstoqueAtual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroProducao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSetorEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCamposProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblTipoOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblTipoQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblPerda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnAdicionarProdutoProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtQuantidadeEstoqueAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtRendimentoReceita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtTipoQtd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemdtgVencimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblQtdEstoqueRequisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtQuantidadeProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblQtdEstoqueAtual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoqueSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoqueEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtNumeroProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemdtgProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupListaProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaProducao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_producaopendente.SuspendLayout()
        CType(Me.layoutControlAbaProducaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlAbaProducaoPendente.SuspendLayout()
        CType(Me.grdControlProdutoProducaoSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoProducaoSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProducaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProducaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupAbaProducoesPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaProdutosProducaoSelecionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupListaProducaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaProducaoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbControlProducao
        '
        Me.rbControlProducao.ExpandCollapseItem.Id = 0
        Me.rbControlProducao.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rbControlProducao.ExpandCollapseItem, Me.btnNovoProducao, Me.btnFinalizaProducao, Me.btnExcluirProducao, Me.btnImprimirProducao, Me.btnVoltar, Me.bsiGw, Me.bsItemDelExclui, Me.bsSubItemImprimir, Me.btnImprimirReceitaProducao, Me.lblEmpresa})
        Me.rbControlProducao.Location = New System.Drawing.Point(0, 0)
        Me.rbControlProducao.MaxItemId = 13
        Me.rbControlProducao.Name = "rbControlProducao"
        Me.rbControlProducao.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpbOperacao})
        Me.rbControlProducao.ShowCategoryInCaption = False
        Me.rbControlProducao.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlProducao.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rbControlProducao.ShowToolbarCustomizeItem = False
        Me.rbControlProducao.Size = New System.Drawing.Size(1008, 115)
        Me.rbControlProducao.StatusBar = Me.rsBarProducao
        Me.rbControlProducao.Toolbar.ShowCustomizeItem = False
        Me.rbControlProducao.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovoProducao
        '
        Me.btnNovoProducao.Caption = "Novo  (F3)"
        Me.btnNovoProducao.Glyph = CType(resources.GetObject("btnNovoProducao.Glyph"), System.Drawing.Image)
        Me.btnNovoProducao.Id = 1
        Me.btnNovoProducao.LargeGlyph = CType(resources.GetObject("btnNovoProducao.LargeGlyph"), System.Drawing.Image)
        Me.btnNovoProducao.Name = "btnNovoProducao"
        ToolTipTitleItem45.Text = "Novo"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Prepara o formuláro para receber uma nova produção." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem46.LeftIndent = 6
        ToolTipTitleItem46.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem45)
        SuperToolTip1.Items.Add(ToolTipItem4)
        SuperToolTip1.Items.Add(ToolTipTitleItem46)
        Me.btnNovoProducao.SuperTip = SuperToolTip1
        '
        'btnFinalizaProducao
        '
        Me.btnFinalizaProducao.Caption = "Finalizar  (F5)"
        Me.btnFinalizaProducao.Glyph = CType(resources.GetObject("btnFinalizaProducao.Glyph"), System.Drawing.Image)
        Me.btnFinalizaProducao.Id = 2
        Me.btnFinalizaProducao.LargeGlyph = CType(resources.GetObject("btnFinalizaProducao.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizaProducao.Name = "btnFinalizaProducao"
        ToolTipTitleItem47.Text = "Finalizar"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Finaliza a produção que esta carregada no momento, gerenciando o estoque com a s" &
    "aida dos insumos e entrada do produto final." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem48.LeftIndent = 6
        ToolTipTitleItem48.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem47)
        SuperToolTip2.Items.Add(ToolTipItem5)
        SuperToolTip2.Items.Add(ToolTipTitleItem48)
        Me.btnFinalizaProducao.SuperTip = SuperToolTip2
        '
        'btnExcluirProducao
        '
        Me.btnExcluirProducao.Caption = "Excluir (F8)"
        Me.btnExcluirProducao.Glyph = CType(resources.GetObject("btnExcluirProducao.Glyph"), System.Drawing.Image)
        Me.btnExcluirProducao.Id = 3
        Me.btnExcluirProducao.LargeGlyph = CType(resources.GetObject("btnExcluirProducao.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirProducao.Name = "btnExcluirProducao"
        ToolTipTitleItem49.Text = "Excluir"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Exclui a produção que estiver carregada." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipTitleItem50.LeftIndent = 6
        ToolTipTitleItem50.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem49)
        SuperToolTip4.Items.Add(ToolTipItem6)
        SuperToolTip4.Items.Add(ToolTipTitleItem50)
        Me.btnExcluirProducao.SuperTip = SuperToolTip4
        '
        'btnImprimirProducao
        '
        Me.btnImprimirProducao.Caption = "Impressão Administrativa"
        Me.btnImprimirProducao.Glyph = CType(resources.GetObject("btnImprimirProducao.Glyph"), System.Drawing.Image)
        Me.btnImprimirProducao.Id = 4
        Me.btnImprimirProducao.LargeGlyph = CType(resources.GetObject("btnImprimirProducao.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirProducao.Name = "btnImprimirProducao"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        ToolTipTitleItem51.Text = "Voltar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Fecha o formulário atual."
        ToolTipTitleItem52.LeftIndent = 6
        ToolTipTitleItem52.Text = "Gw"
        SuperToolTip5.Items.Add(ToolTipTitleItem51)
        SuperToolTip5.Items.Add(ToolTipItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem52)
        Me.btnVoltar.SuperTip = SuperToolTip5
        '
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 6
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsItemDelExclui
        '
        Me.bsItemDelExclui.Caption = "Del = Excluir a produção da lista de pendentes"
        Me.bsItemDelExclui.Id = 7
        Me.bsItemDelExclui.Name = "bsItemDelExclui"
        Me.bsItemDelExclui.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsSubItemImprimir
        '
        Me.bsSubItemImprimir.Caption = "Impressão"
        Me.bsSubItemImprimir.Glyph = CType(resources.GetObject("bsSubItemImprimir.Glyph"), System.Drawing.Image)
        Me.bsSubItemImprimir.Id = 10
        Me.bsSubItemImprimir.LargeGlyph = CType(resources.GetObject("bsSubItemImprimir.LargeGlyph"), System.Drawing.Image)
        Me.bsSubItemImprimir.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirProducao), New DevExpress.XtraBars.LinkPersistInfo(Me.btnImprimirReceitaProducao)})
        Me.bsSubItemImprimir.Name = "bsSubItemImprimir"
        '
        'btnImprimirReceitaProducao
        '
        Me.btnImprimirReceitaProducao.Caption = "Impressão Receita"
        Me.btnImprimirReceitaProducao.Glyph = CType(resources.GetObject("btnImprimirReceitaProducao.Glyph"), System.Drawing.Image)
        Me.btnImprimirReceitaProducao.GlyphDisabled = CType(resources.GetObject("btnImprimirReceitaProducao.GlyphDisabled"), System.Drawing.Image)
        Me.btnImprimirReceitaProducao.Id = 11
        Me.btnImprimirReceitaProducao.LargeGlyph = CType(resources.GetObject("btnImprimirReceitaProducao.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirReceitaProducao.Name = "btnImprimirReceitaProducao"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 12
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'rpbOperacao
        '
        Me.rpbOperacao.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovoProducao, Me.rpgFinalizarProducao, Me.rpgExcluirProducao, Me.rpgImprimirProducao, Me.rpgVoltar})
        Me.rpbOperacao.Name = "rpbOperacao"
        Me.rpbOperacao.Text = "Operação"
        '
        'rpgNovoProducao
        '
        Me.rpgNovoProducao.AllowTextClipping = False
        Me.rpgNovoProducao.ItemLinks.Add(Me.btnNovoProducao)
        Me.rpgNovoProducao.Name = "rpgNovoProducao"
        Me.rpgNovoProducao.ShowCaptionButton = False
        '
        'rpgFinalizarProducao
        '
        Me.rpgFinalizarProducao.AllowTextClipping = False
        Me.rpgFinalizarProducao.ItemLinks.Add(Me.btnFinalizaProducao)
        Me.rpgFinalizarProducao.Name = "rpgFinalizarProducao"
        Me.rpgFinalizarProducao.ShowCaptionButton = False
        '
        'rpgExcluirProducao
        '
        Me.rpgExcluirProducao.AllowTextClipping = False
        Me.rpgExcluirProducao.ItemLinks.Add(Me.btnExcluirProducao)
        Me.rpgExcluirProducao.Name = "rpgExcluirProducao"
        Me.rpgExcluirProducao.ShowCaptionButton = False
        '
        'rpgImprimirProducao
        '
        Me.rpgImprimirProducao.AllowTextClipping = False
        Me.rpgImprimirProducao.ItemLinks.Add(Me.bsSubItemImprimir)
        Me.rpgImprimirProducao.Name = "rpgImprimirProducao"
        Me.rpgImprimirProducao.ShowCaptionButton = False
        ToolTipTitleItem1.Text = "Imprimir"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Imprimi a produção que estiver carregada no momento."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        Me.rpgImprimirProducao.SuperTip = SuperToolTip3
        '
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'rsBarProducao
        '
        Me.rsBarProducao.ItemLinks.Add(Me.bsiGw)
        Me.rsBarProducao.ItemLinks.Add(Me.bsItemDelExclui)
        Me.rsBarProducao.ItemLinks.Add(Me.lblEmpresa)
        Me.rsBarProducao.Location = New System.Drawing.Point(0, 705)
        Me.rsBarProducao.Name = "rsBarProducao"
        Me.rsBarProducao.Ribbon = Me.rbControlProducao
        Me.rsBarProducao.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'TabControlProdutoProducao
        '
        Me.TabControlProdutoProducao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlProdutoProducao.Location = New System.Drawing.Point(0, 115)
        Me.TabControlProdutoProducao.Name = "TabControlProdutoProducao"
        Me.TabControlProdutoProducao.SelectedTabPage = Me.aba_producao
        Me.TabControlProdutoProducao.Size = New System.Drawing.Size(1008, 590)
        Me.TabControlProdutoProducao.TabIndex = 2
        Me.TabControlProdutoProducao.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_producao, Me.aba_producaopendente})
        '
        'aba_producao
        '
        Me.aba_producao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_producao.Appearance.Header.Options.UseFont = True
        Me.aba_producao.Controls.Add(Me.layoutControlAbaProducao)
        Me.aba_producao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_producao.Image = CType(resources.GetObject("aba_producao.Image"), System.Drawing.Image)
        Me.aba_producao.Name = "aba_producao"
        Me.aba_producao.Size = New System.Drawing.Size(1002, 559)
        Me.aba_producao.Text = "Produção"
        '
        'layoutControlAbaProducao
        '
        Me.layoutControlAbaProducao.Controls.Add(Me.lblEspacoProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.btnAbreConsultaEstoqueEntrada)
        Me.layoutControlAbaProducao.Controls.Add(Me.btnAbreConsultaEstoqueSaida)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblPerda)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtRendimentoReceita)
        Me.layoutControlAbaProducao.Controls.Add(Me.dtgProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.grdControlProdutoProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblTipoOperacao)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtDescricaoEstoqueEntrada)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtCodigoSetorEstoqueEntrada)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblCodigoProduto)
        Me.layoutControlAbaProducao.Controls.Add(Me.dtpDataVencimento)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblDescricaoProduto)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtQuantidadeProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblDias)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtQuantidadeEstoqueAtual)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblTipoQtd)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtTipoQtd)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblQtdEstoqueAtual)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtDias)
        Me.layoutControlAbaProducao.Controls.Add(Me.lblQtdEstoqueRequisicao)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtDescricaoProduto)
        Me.layoutControlAbaProducao.Controls.Add(Me.btnAdicionarProdutoProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtCodigoProduto)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtNumeroProducao)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtDescricaoEstoqueSaida)
        Me.layoutControlAbaProducao.Controls.Add(Me.txtCodigoSetorEstoqueSaida)
        Me.layoutControlAbaProducao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlAbaProducao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlAbaProducao.Name = "layoutControlAbaProducao"
        Me.layoutControlAbaProducao.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(188, 320, 402, 443)
        Me.layoutControlAbaProducao.OptionsFocus.EnableAutoTabOrder = False
        Me.layoutControlAbaProducao.Root = Me.layoutControlGroupProducao
        Me.layoutControlAbaProducao.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlAbaProducao.TabIndex = 5
        Me.layoutControlAbaProducao.Text = "LayoutControl1"
        '
        'lblEspacoProducao
        '
        Me.lblEspacoProducao.Location = New System.Drawing.Point(965, 96)
        Me.lblEspacoProducao.Name = "lblEspacoProducao"
        Me.lblEspacoProducao.Size = New System.Drawing.Size(32, 13)
        Me.lblEspacoProducao.StyleController = Me.layoutControlAbaProducao
        Me.lblEspacoProducao.TabIndex = 122
        '
        'btnAbreConsultaEstoqueEntrada
        '
        Me.btnAbreConsultaEstoqueEntrada.Image = CType(resources.GetObject("btnAbreConsultaEstoqueEntrada.Image"), System.Drawing.Image)
        Me.btnAbreConsultaEstoqueEntrada.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAbreConsultaEstoqueEntrada.Location = New System.Drawing.Point(965, 70)
        Me.btnAbreConsultaEstoqueEntrada.Name = "btnAbreConsultaEstoqueEntrada"
        Me.btnAbreConsultaEstoqueEntrada.Size = New System.Drawing.Size(32, 22)
        Me.btnAbreConsultaEstoqueEntrada.StyleController = Me.layoutControlAbaProducao
        Me.btnAbreConsultaEstoqueEntrada.TabIndex = 17
        Me.btnAbreConsultaEstoqueEntrada.TabStop = False
        Me.btnAbreConsultaEstoqueEntrada.ToolTip = "Seleciona os Grupo / Subgrupos Cadastrados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2 - no campo Grupo Abre o Atalho)"
        '
        'btnAbreConsultaEstoqueSaida
        '
        Me.btnAbreConsultaEstoqueSaida.Image = CType(resources.GetObject("btnAbreConsultaEstoqueSaida.Image"), System.Drawing.Image)
        Me.btnAbreConsultaEstoqueSaida.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAbreConsultaEstoqueSaida.Location = New System.Drawing.Point(578, 70)
        Me.btnAbreConsultaEstoqueSaida.Name = "btnAbreConsultaEstoqueSaida"
        Me.btnAbreConsultaEstoqueSaida.Size = New System.Drawing.Size(32, 22)
        Me.btnAbreConsultaEstoqueSaida.StyleController = Me.layoutControlAbaProducao
        Me.btnAbreConsultaEstoqueSaida.TabIndex = 16
        Me.btnAbreConsultaEstoqueSaida.TabStop = False
        Me.btnAbreConsultaEstoqueSaida.ToolTip = "Seleciona os Grupo / Subgrupos Cadastrados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2 - no campo Grupo Abre o Atalho)"
        '
        'lblPerda
        '
        Me.lblPerda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerda.Location = New System.Drawing.Point(630, 96)
        Me.lblPerda.Name = "lblPerda"
        Me.lblPerda.Size = New System.Drawing.Size(127, 13)
        Me.lblPerda.StyleController = Me.layoutControlAbaProducao
        Me.lblPerda.TabIndex = 121
        Me.lblPerda.Text = "Rendimento Receita"
        '
        'txtRendimentoReceita
        '
        Me.txtRendimentoReceita.Enabled = False
        Me.txtRendimentoReceita.EnterMoveNextControl = True
        Me.txtRendimentoReceita.Location = New System.Drawing.Point(630, 113)
        Me.txtRendimentoReceita.Name = "txtRendimentoReceita"
        Me.txtRendimentoReceita.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtRendimentoReceita.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRendimentoReceita.Properties.Appearance.Options.UseBackColor = True
        Me.txtRendimentoReceita.Properties.Appearance.Options.UseFont = True
        Me.txtRendimentoReceita.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtRendimentoReceita.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtRendimentoReceita.Properties.ReadOnly = True
        Me.txtRendimentoReceita.Size = New System.Drawing.Size(127, 20)
        Me.txtRendimentoReceita.StyleController = Me.layoutControlAbaProducao
        Me.txtRendimentoReceita.TabIndex = 12
        Me.txtRendimentoReceita.TabStop = False
        '
        'dtgProducao
        '
        Me.dtgProducao.EditValue = Nothing
        Me.dtgProducao.EnterMoveNextControl = True
        Me.dtgProducao.Location = New System.Drawing.Point(86, 70)
        Me.dtgProducao.Name = "dtgProducao"
        Me.dtgProducao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtgProducao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgProducao.Properties.Appearance.Options.UseBackColor = True
        Me.dtgProducao.Properties.Appearance.Options.UseFont = True
        Me.dtgProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtgProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtgProducao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtgProducao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtgProducao.Size = New System.Drawing.Size(115, 20)
        Me.dtgProducao.StyleController = Me.layoutControlAbaProducao
        Me.dtgProducao.TabIndex = 2
        '
        'grdControlProdutoProducao
        '
        Me.grdControlProdutoProducao.Location = New System.Drawing.Point(3, 162)
        Me.grdControlProdutoProducao.MainView = Me.grdViewProdutoProducao
        Me.grdControlProdutoProducao.MenuManager = Me.rbControlProducao
        Me.grdControlProdutoProducao.Name = "grdControlProdutoProducao"
        Me.grdControlProdutoProducao.Size = New System.Drawing.Size(996, 394)
        Me.grdControlProdutoProducao.TabIndex = 16
        Me.grdControlProdutoProducao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoProducao})
        '
        'grdViewProdutoProducao
        '
        Me.grdViewProdutoProducao.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducao.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutoProducao.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducao.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutoProducao.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducao.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutoProducao.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducao.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutoProducao.GridControl = Me.grdControlProdutoProducao
        Me.grdViewProdutoProducao.Name = "grdViewProdutoProducao"
        Me.grdViewProdutoProducao.OptionsView.ShowGroupPanel = False
        '
        'lblTipoOperacao
        '
        Me.lblTipoOperacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoOperacao.Location = New System.Drawing.Point(454, 96)
        Me.lblTipoOperacao.Name = "lblTipoOperacao"
        Me.lblTipoOperacao.Size = New System.Drawing.Size(118, 13)
        Me.lblTipoOperacao.StyleController = Me.layoutControlAbaProducao
        Me.lblTipoOperacao.TabIndex = 114
        Me.lblTipoOperacao.Text = "Vencimento"
        '
        'txtDescricaoEstoqueEntrada
        '
        Me.txtDescricaoEstoqueEntrada.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueEntrada.Location = New System.Drawing.Point(614, 70)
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
        Me.txtDescricaoEstoqueEntrada.Size = New System.Drawing.Size(347, 20)
        Me.txtDescricaoEstoqueEntrada.StyleController = Me.layoutControlAbaProducao
        Me.txtDescricaoEstoqueEntrada.TabIndex = 6
        '
        'txtCodigoSetorEstoqueEntrada
        '
        Me.txtCodigoSetorEstoqueEntrada.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoqueEntrada.Location = New System.Drawing.Point(59, 30)
        Me.txtCodigoSetorEstoqueEntrada.Name = "txtCodigoSetorEstoqueEntrada"
        Me.txtCodigoSetorEstoqueEntrada.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoqueEntrada.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoqueEntrada.Size = New System.Drawing.Size(938, 20)
        Me.txtCodigoSetorEstoqueEntrada.StyleController = Me.layoutControlAbaProducao
        Me.txtCodigoSetorEstoqueEntrada.TabIndex = 5
        Me.txtCodigoSetorEstoqueEntrada.Visible = False
        '
        'lblCodigoProduto
        '
        Me.lblCodigoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoProduto.Location = New System.Drawing.Point(5, 96)
        Me.lblCodigoProduto.Name = "lblCodigoProduto"
        Me.lblCodigoProduto.Size = New System.Drawing.Size(79, 13)
        Me.lblCodigoProduto.StyleController = Me.layoutControlAbaProducao
        Me.lblCodigoProduto.TabIndex = 106
        Me.lblCodigoProduto.Text = "Cód. (F2 -Con)"
        '
        'dtpDataVencimento
        '
        Me.dtpDataVencimento.EditValue = Nothing
        Me.dtpDataVencimento.Enabled = False
        Me.dtpDataVencimento.EnterMoveNextControl = True
        Me.dtpDataVencimento.Location = New System.Drawing.Point(454, 113)
        Me.dtpDataVencimento.Name = "dtpDataVencimento"
        Me.dtpDataVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataVencimento.Properties.Appearance.Options.UseFont = True
        Me.dtpDataVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataVencimento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataVencimento.Properties.ReadOnly = True
        Me.dtpDataVencimento.Size = New System.Drawing.Size(118, 20)
        Me.dtpDataVencimento.StyleController = Me.layoutControlAbaProducao
        Me.dtpDataVencimento.TabIndex = 10
        Me.dtpDataVencimento.TabStop = False
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(88, 96)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(308, 13)
        Me.lblDescricaoProduto.StyleController = Me.layoutControlAbaProducao
        Me.lblDescricaoProduto.TabIndex = 107
        Me.lblDescricaoProduto.Text = "Descrição"
        '
        'txtQuantidadeProducao
        '
        Me.txtQuantidadeProducao.Location = New System.Drawing.Point(863, 113)
        Me.txtQuantidadeProducao.Name = "txtQuantidadeProducao"
        Me.txtQuantidadeProducao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeProducao.Properties.Appearance.Options.UseFont = True
        Me.txtQuantidadeProducao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeProducao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeProducao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQuantidadeProducao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidadeProducao.Properties.MaxLength = 30
        Me.txtQuantidadeProducao.Size = New System.Drawing.Size(98, 20)
        Me.txtQuantidadeProducao.StyleController = Me.layoutControlAbaProducao
        Me.txtQuantidadeProducao.TabIndex = 14
        '
        'lblDias
        '
        Me.lblDias.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDias.Location = New System.Drawing.Point(400, 96)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Size = New System.Drawing.Size(24, 13)
        Me.lblDias.StyleController = Me.layoutControlAbaProducao
        Me.lblDias.TabIndex = 108
        Me.lblDias.Text = "Dias"
        '
        'txtQuantidadeEstoqueAtual
        '
        Me.txtQuantidadeEstoqueAtual.Enabled = False
        Me.txtQuantidadeEstoqueAtual.EnterMoveNextControl = True
        Me.txtQuantidadeEstoqueAtual.Location = New System.Drawing.Point(761, 113)
        Me.txtQuantidadeEstoqueAtual.Name = "txtQuantidadeEstoqueAtual"
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.Options.UseBackColor = True
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.Options.UseFont = True
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQuantidadeEstoqueAtual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQuantidadeEstoqueAtual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtQuantidadeEstoqueAtual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQuantidadeEstoqueAtual.Properties.ReadOnly = True
        Me.txtQuantidadeEstoqueAtual.Size = New System.Drawing.Size(98, 20)
        Me.txtQuantidadeEstoqueAtual.StyleController = Me.layoutControlAbaProducao
        Me.txtQuantidadeEstoqueAtual.TabIndex = 13
        Me.txtQuantidadeEstoqueAtual.TabStop = False
        '
        'lblTipoQtd
        '
        Me.lblTipoQtd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoQtd.Location = New System.Drawing.Point(576, 96)
        Me.lblTipoQtd.Name = "lblTipoQtd"
        Me.lblTipoQtd.Size = New System.Drawing.Size(50, 13)
        Me.lblTipoQtd.StyleController = Me.layoutControlAbaProducao
        Me.lblTipoQtd.TabIndex = 109
        Me.lblTipoQtd.Text = "Unid. V."
        '
        'txtTipoQtd
        '
        Me.txtTipoQtd.Enabled = False
        Me.txtTipoQtd.EnterMoveNextControl = True
        Me.txtTipoQtd.Location = New System.Drawing.Point(576, 113)
        Me.txtTipoQtd.Name = "txtTipoQtd"
        Me.txtTipoQtd.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTipoQtd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoQtd.Properties.Appearance.Options.UseBackColor = True
        Me.txtTipoQtd.Properties.Appearance.Options.UseFont = True
        Me.txtTipoQtd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtTipoQtd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTipoQtd.Properties.ReadOnly = True
        Me.txtTipoQtd.Size = New System.Drawing.Size(50, 20)
        Me.txtTipoQtd.StyleController = Me.layoutControlAbaProducao
        Me.txtTipoQtd.TabIndex = 11
        Me.txtTipoQtd.TabStop = False
        '
        'lblQtdEstoqueAtual
        '
        Me.lblQtdEstoqueAtual.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdEstoqueAtual.Location = New System.Drawing.Point(761, 96)
        Me.lblQtdEstoqueAtual.Name = "lblQtdEstoqueAtual"
        Me.lblQtdEstoqueAtual.Size = New System.Drawing.Size(98, 13)
        Me.lblQtdEstoqueAtual.StyleController = Me.layoutControlAbaProducao
        Me.lblQtdEstoqueAtual.TabIndex = 110
        Me.lblQtdEstoqueAtual.Text = "Qtd.  Estq. Atual"
        '
        'txtDias
        '
        Me.txtDias.Enabled = False
        Me.txtDias.EnterMoveNextControl = True
        Me.txtDias.Location = New System.Drawing.Point(400, 113)
        Me.txtDias.Name = "txtDias"
        Me.txtDias.Properties.AllowFocused = False
        Me.txtDias.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDias.Properties.Appearance.Options.UseFont = True
        Me.txtDias.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDias.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDias.Properties.ReadOnly = True
        Me.txtDias.Size = New System.Drawing.Size(50, 20)
        Me.txtDias.StyleController = Me.layoutControlAbaProducao
        Me.txtDias.TabIndex = 9
        Me.txtDias.TabStop = False
        '
        'lblQtdEstoqueRequisicao
        '
        Me.lblQtdEstoqueRequisicao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdEstoqueRequisicao.Location = New System.Drawing.Point(863, 96)
        Me.lblQtdEstoqueRequisicao.Name = "lblQtdEstoqueRequisicao"
        Me.lblQtdEstoqueRequisicao.Size = New System.Drawing.Size(98, 13)
        Me.lblQtdEstoqueRequisicao.StyleController = Me.layoutControlAbaProducao
        Me.lblQtdEstoqueRequisicao.TabIndex = 111
        Me.lblQtdEstoqueRequisicao.Text = "Quantidade"
        '
        'txtDescricaoProduto
        '
        Me.txtDescricaoProduto.Enabled = False
        Me.txtDescricaoProduto.EnterMoveNextControl = True
        Me.txtDescricaoProduto.Location = New System.Drawing.Point(88, 113)
        Me.txtDescricaoProduto.Name = "txtDescricaoProduto"
        Me.txtDescricaoProduto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoProduto.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.White
        Me.txtDescricaoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoProduto.Properties.ReadOnly = True
        Me.txtDescricaoProduto.Size = New System.Drawing.Size(308, 20)
        Me.txtDescricaoProduto.StyleController = Me.layoutControlAbaProducao
        Me.txtDescricaoProduto.TabIndex = 8
        Me.txtDescricaoProduto.TabStop = False
        '
        'btnAdicionarProdutoProducao
        '
        Me.btnAdicionarProdutoProducao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarProdutoProducao.Appearance.Options.UseFont = True
        Me.btnAdicionarProdutoProducao.Image = CType(resources.GetObject("btnAdicionarProdutoProducao.Image"), System.Drawing.Image)
        Me.btnAdicionarProdutoProducao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionarProdutoProducao.Location = New System.Drawing.Point(965, 113)
        Me.btnAdicionarProdutoProducao.Name = "btnAdicionarProdutoProducao"
        Me.btnAdicionarProdutoProducao.Size = New System.Drawing.Size(32, 22)
        Me.btnAdicionarProdutoProducao.StyleController = Me.layoutControlAbaProducao
        Me.btnAdicionarProdutoProducao.TabIndex = 15
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(5, 113)
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Properties.MaxLength = 20
        Me.txtCodigoProduto.Size = New System.Drawing.Size(79, 20)
        Me.txtCodigoProduto.StyleController = Me.layoutControlAbaProducao
        Me.txtCodigoProduto.TabIndex = 7
        '
        'txtNumeroProducao
        '
        Me.txtNumeroProducao.Enabled = False
        Me.txtNumeroProducao.Location = New System.Drawing.Point(5, 70)
        Me.txtNumeroProducao.Name = "txtNumeroProducao"
        Me.txtNumeroProducao.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtNumeroProducao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroProducao.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txtNumeroProducao.Properties.Appearance.Options.UseBackColor = True
        Me.txtNumeroProducao.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroProducao.Properties.Appearance.Options.UseForeColor = True
        Me.txtNumeroProducao.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumeroProducao.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumeroProducao.Properties.ReadOnly = True
        Me.txtNumeroProducao.Size = New System.Drawing.Size(77, 22)
        Me.txtNumeroProducao.StyleController = Me.layoutControlAbaProducao
        Me.txtNumeroProducao.TabIndex = 1
        '
        'txtDescricaoEstoqueSaida
        '
        Me.txtDescricaoEstoqueSaida.EnterMoveNextControl = True
        Me.txtDescricaoEstoqueSaida.Location = New System.Drawing.Point(205, 70)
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
        Me.txtDescricaoEstoqueSaida.Size = New System.Drawing.Size(369, 20)
        Me.txtDescricaoEstoqueSaida.StyleController = Me.layoutControlAbaProducao
        Me.txtDescricaoEstoqueSaida.TabIndex = 4
        '
        'txtCodigoSetorEstoqueSaida
        '
        Me.txtCodigoSetorEstoqueSaida.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoqueSaida.Location = New System.Drawing.Point(5, 30)
        Me.txtCodigoSetorEstoqueSaida.Name = "txtCodigoSetorEstoqueSaida"
        Me.txtCodigoSetorEstoqueSaida.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoqueSaida.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoqueSaida.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoSetorEstoqueSaida.StyleController = Me.layoutControlAbaProducao
        Me.txtCodigoSetorEstoqueSaida.TabIndex = 3
        Me.txtCodigoSetorEstoqueSaida.Visible = False
        '
        'layoutControlGroupProducao
        '
        Me.layoutControlGroupProducao.CustomizationFormText = "layoutControlGroupProducao"
        Me.layoutControlGroupProducao.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupProducao.GroupBordersVisible = False
        Me.layoutControlGroupProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupCamposProducao, Me.layoutControlGroupListaProduto})
        Me.layoutControlGroupProducao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupProducao.Name = "layoutControlGroupProducao"
        Me.layoutControlGroupProducao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupProducao.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupProducao.Text = "layoutControlGroupProducao"
        Me.layoutControlGroupProducao.TextVisible = False
        '
        'layoutControlGroupCamposProducao
        '
        Me.layoutControlGroupCamposProducao.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupCamposProducao.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupCamposProducao.CaptionImage = CType(resources.GetObject("layoutControlGroupCamposProducao.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupCamposProducao.CustomizationFormText = "LayoutControlGroup1"
        Me.layoutControlGroupCamposProducao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemlblCodigoProduto, Me.layoutControlItemlblDescricaoProduto, Me.layoutControlItemlblDias, Me.layoutControlItemlblTipoOperacao, Me.layoutControlItemlblTipoQtd, Me.layoutControlItemlblPerda, Me.layoutControlItembtnAdicionarProdutoProducao, Me.layoutControlItemtxtQuantidadeEstoqueAtual, Me.layoutControlItemtxtRendimentoReceita, Me.layoutControlItemtxtTipoQtd, Me.layoutControlItemdtgVencimento, Me.layoutControlItemtxtDias, Me.layoutControlItemtxtDescricaoProduto, Me.layoutControlItemtxtCodigoProduto, Me.layoutControlItemlblQtdEstoqueRequisicao, Me.layoutControlItemtxtQuantidadeProducao, Me.layoutControlItemlblQtdEstoqueAtual, Me.layoutControlItemtxtDescricaoEstoqueEntrada, Me.layoutControlItemtxtDescricaoEstoqueSaida, Me.layoutControlItemtxtCodigoSetorEstoqueSaida, Me.layoutControlItemtxtCodigoSetorEstoqueEntrada, Me.layoutControlItemtxtNumeroProducao, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.layoutControlItemdtgProducao})
        Me.layoutControlGroupCamposProducao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupCamposProducao.Name = "layoutControlGroupCamposProducao"
        Me.layoutControlGroupCamposProducao.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupCamposProducao.Size = New System.Drawing.Size(1002, 140)
        Me.layoutControlGroupCamposProducao.Text = "Produção"
        '
        'layoutControlItemlblCodigoProduto
        '
        Me.layoutControlItemlblCodigoProduto.Control = Me.lblCodigoProduto
        Me.layoutControlItemlblCodigoProduto.CustomizationFormText = "lblCodigoProduto"
        Me.layoutControlItemlblCodigoProduto.Location = New System.Drawing.Point(0, 66)
        Me.layoutControlItemlblCodigoProduto.Name = "layoutControlItemlblCodigoProduto"
        Me.layoutControlItemlblCodigoProduto.Size = New System.Drawing.Size(83, 17)
        Me.layoutControlItemlblCodigoProduto.Text = "lblCodigoProduto"
        Me.layoutControlItemlblCodigoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblCodigoProduto.TextToControlDistance = 0
        Me.layoutControlItemlblCodigoProduto.TextVisible = False
        '
        'layoutControlItemlblDescricaoProduto
        '
        Me.layoutControlItemlblDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.layoutControlItemlblDescricaoProduto.CustomizationFormText = "lblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.Location = New System.Drawing.Point(83, 66)
        Me.layoutControlItemlblDescricaoProduto.MinSize = New System.Drawing.Size(50, 17)
        Me.layoutControlItemlblDescricaoProduto.Name = "layoutControlItemlblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.Size = New System.Drawing.Size(312, 17)
        Me.layoutControlItemlblDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblDescricaoProduto.Text = "lblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblDescricaoProduto.TextToControlDistance = 0
        Me.layoutControlItemlblDescricaoProduto.TextVisible = False
        '
        'layoutControlItemlblDias
        '
        Me.layoutControlItemlblDias.Control = Me.lblDias
        Me.layoutControlItemlblDias.CustomizationFormText = "lblDias"
        Me.layoutControlItemlblDias.Location = New System.Drawing.Point(395, 66)
        Me.layoutControlItemlblDias.Name = "layoutControlItemlblDias"
        Me.layoutControlItemlblDias.Size = New System.Drawing.Size(54, 17)
        Me.layoutControlItemlblDias.Text = "lblDias"
        Me.layoutControlItemlblDias.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblDias.TextToControlDistance = 0
        Me.layoutControlItemlblDias.TextVisible = False
        '
        'layoutControlItemlblTipoOperacao
        '
        Me.layoutControlItemlblTipoOperacao.Control = Me.lblTipoOperacao
        Me.layoutControlItemlblTipoOperacao.CustomizationFormText = "lblTipoOperacao"
        Me.layoutControlItemlblTipoOperacao.Location = New System.Drawing.Point(449, 66)
        Me.layoutControlItemlblTipoOperacao.MaxSize = New System.Drawing.Size(124, 0)
        Me.layoutControlItemlblTipoOperacao.MinSize = New System.Drawing.Size(59, 17)
        Me.layoutControlItemlblTipoOperacao.Name = "layoutControlItemlblTipoOperacao"
        Me.layoutControlItemlblTipoOperacao.Size = New System.Drawing.Size(122, 17)
        Me.layoutControlItemlblTipoOperacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblTipoOperacao.Text = "lblTipoOperacao"
        Me.layoutControlItemlblTipoOperacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblTipoOperacao.TextToControlDistance = 0
        Me.layoutControlItemlblTipoOperacao.TextVisible = False
        '
        'layoutControlItemlblTipoQtd
        '
        Me.layoutControlItemlblTipoQtd.Control = Me.lblTipoQtd
        Me.layoutControlItemlblTipoQtd.CustomizationFormText = "lblTipoQtd"
        Me.layoutControlItemlblTipoQtd.Location = New System.Drawing.Point(571, 66)
        Me.layoutControlItemlblTipoQtd.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemlblTipoQtd.MinSize = New System.Drawing.Size(54, 17)
        Me.layoutControlItemlblTipoQtd.Name = "layoutControlItemlblTipoQtd"
        Me.layoutControlItemlblTipoQtd.Size = New System.Drawing.Size(54, 17)
        Me.layoutControlItemlblTipoQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblTipoQtd.Text = "lblTipoQtd"
        Me.layoutControlItemlblTipoQtd.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblTipoQtd.TextToControlDistance = 0
        Me.layoutControlItemlblTipoQtd.TextVisible = False
        '
        'layoutControlItemlblPerda
        '
        Me.layoutControlItemlblPerda.Control = Me.lblPerda
        Me.layoutControlItemlblPerda.CustomizationFormText = "lblPerda"
        Me.layoutControlItemlblPerda.Location = New System.Drawing.Point(625, 66)
        Me.layoutControlItemlblPerda.MaxSize = New System.Drawing.Size(134, 0)
        Me.layoutControlItemlblPerda.MinSize = New System.Drawing.Size(32, 17)
        Me.layoutControlItemlblPerda.Name = "layoutControlItemlblPerda"
        Me.layoutControlItemlblPerda.Size = New System.Drawing.Size(131, 17)
        Me.layoutControlItemlblPerda.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblPerda.Text = "lblPerda"
        Me.layoutControlItemlblPerda.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblPerda.TextToControlDistance = 0
        Me.layoutControlItemlblPerda.TextVisible = False
        '
        'layoutControlItembtnAdicionarProdutoProducao
        '
        Me.layoutControlItembtnAdicionarProdutoProducao.Control = Me.btnAdicionarProdutoProducao
        Me.layoutControlItembtnAdicionarProdutoProducao.ControlAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItembtnAdicionarProdutoProducao.CustomizationFormText = "btnAdicionarProdutoProducao"
        Me.layoutControlItembtnAdicionarProdutoProducao.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.layoutControlItembtnAdicionarProdutoProducao.Location = New System.Drawing.Point(960, 83)
        Me.layoutControlItembtnAdicionarProdutoProducao.MaxSize = New System.Drawing.Size(36, 26)
        Me.layoutControlItembtnAdicionarProdutoProducao.MinSize = New System.Drawing.Size(36, 25)
        Me.layoutControlItembtnAdicionarProdutoProducao.Name = "layoutControlItembtnAdicionarProdutoProducao"
        Me.layoutControlItembtnAdicionarProdutoProducao.Size = New System.Drawing.Size(36, 26)
        Me.layoutControlItembtnAdicionarProdutoProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnAdicionarProdutoProducao.Text = "btnAdicionarProdutoProducao"
        Me.layoutControlItembtnAdicionarProdutoProducao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnAdicionarProdutoProducao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItembtnAdicionarProdutoProducao.TextToControlDistance = 0
        Me.layoutControlItembtnAdicionarProdutoProducao.TextVisible = False
        '
        'layoutControlItemtxtQuantidadeEstoqueAtual
        '
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.Control = Me.txtQuantidadeEstoqueAtual
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.CustomizationFormText = "txtQuantidadeEstoqueAtual"
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.Location = New System.Drawing.Point(756, 83)
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.Name = "layoutControlItemtxtQuantidadeEstoqueAtual"
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.Size = New System.Drawing.Size(102, 26)
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.Text = "txtQuantidadeEstoqueAtual"
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.TextToControlDistance = 0
        Me.layoutControlItemtxtQuantidadeEstoqueAtual.TextVisible = False
        '
        'layoutControlItemtxtRendimentoReceita
        '
        Me.layoutControlItemtxtRendimentoReceita.Control = Me.txtRendimentoReceita
        Me.layoutControlItemtxtRendimentoReceita.CustomizationFormText = "txtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.Location = New System.Drawing.Point(625, 83)
        Me.layoutControlItemtxtRendimentoReceita.MaxSize = New System.Drawing.Size(134, 0)
        Me.layoutControlItemtxtRendimentoReceita.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtRendimentoReceita.Name = "layoutControlItemtxtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.Size = New System.Drawing.Size(131, 26)
        Me.layoutControlItemtxtRendimentoReceita.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtRendimentoReceita.Text = "txtRendimentoReceita"
        Me.layoutControlItemtxtRendimentoReceita.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtRendimentoReceita.TextToControlDistance = 0
        Me.layoutControlItemtxtRendimentoReceita.TextVisible = False
        '
        'layoutControlItemtxtTipoQtd
        '
        Me.layoutControlItemtxtTipoQtd.Control = Me.txtTipoQtd
        Me.layoutControlItemtxtTipoQtd.CustomizationFormText = "txtTipoQtd"
        Me.layoutControlItemtxtTipoQtd.Location = New System.Drawing.Point(571, 83)
        Me.layoutControlItemtxtTipoQtd.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemtxtTipoQtd.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtTipoQtd.Name = "layoutControlItemtxtTipoQtd"
        Me.layoutControlItemtxtTipoQtd.Size = New System.Drawing.Size(54, 26)
        Me.layoutControlItemtxtTipoQtd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtTipoQtd.Text = "txtTipoQtd"
        Me.layoutControlItemtxtTipoQtd.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtTipoQtd.TextToControlDistance = 0
        Me.layoutControlItemtxtTipoQtd.TextVisible = False
        '
        'layoutControlItemdtgVencimento
        '
        Me.layoutControlItemdtgVencimento.Control = Me.dtpDataVencimento
        Me.layoutControlItemdtgVencimento.CustomizationFormText = "dtgVencimento"
        Me.layoutControlItemdtgVencimento.Location = New System.Drawing.Point(449, 83)
        Me.layoutControlItemdtgVencimento.MaxSize = New System.Drawing.Size(124, 0)
        Me.layoutControlItemdtgVencimento.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemdtgVencimento.Name = "layoutControlItemdtgVencimento"
        Me.layoutControlItemdtgVencimento.Size = New System.Drawing.Size(122, 26)
        Me.layoutControlItemdtgVencimento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemdtgVencimento.Text = "dtgVencimento"
        Me.layoutControlItemdtgVencimento.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemdtgVencimento.TextToControlDistance = 0
        Me.layoutControlItemdtgVencimento.TextVisible = False
        '
        'layoutControlItemtxtDias
        '
        Me.layoutControlItemtxtDias.Control = Me.txtDias
        Me.layoutControlItemtxtDias.CustomizationFormText = "txtDias"
        Me.layoutControlItemtxtDias.Location = New System.Drawing.Point(395, 83)
        Me.layoutControlItemtxtDias.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemtxtDias.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtDias.Name = "layoutControlItemtxtDias"
        Me.layoutControlItemtxtDias.Size = New System.Drawing.Size(54, 26)
        Me.layoutControlItemtxtDias.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDias.Text = "txtDias"
        Me.layoutControlItemtxtDias.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtDias.TextToControlDistance = 0
        Me.layoutControlItemtxtDias.TextVisible = False
        '
        'layoutControlItemtxtDescricaoProduto
        '
        Me.layoutControlItemtxtDescricaoProduto.Control = Me.txtDescricaoProduto
        Me.layoutControlItemtxtDescricaoProduto.CustomizationFormText = "txtDescricaoProduto"
        Me.layoutControlItemtxtDescricaoProduto.Location = New System.Drawing.Point(83, 83)
        Me.layoutControlItemtxtDescricaoProduto.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtDescricaoProduto.Name = "layoutControlItemtxtDescricaoProduto"
        Me.layoutControlItemtxtDescricaoProduto.Size = New System.Drawing.Size(312, 26)
        Me.layoutControlItemtxtDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDescricaoProduto.Text = "txtDescricaoProduto"
        Me.layoutControlItemtxtDescricaoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtDescricaoProduto.TextToControlDistance = 0
        Me.layoutControlItemtxtDescricaoProduto.TextVisible = False
        '
        'layoutControlItemtxtCodigoProduto
        '
        Me.layoutControlItemtxtCodigoProduto.Control = Me.txtCodigoProduto
        Me.layoutControlItemtxtCodigoProduto.CustomizationFormText = "txtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.Location = New System.Drawing.Point(0, 83)
        Me.layoutControlItemtxtCodigoProduto.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoProduto.Name = "layoutControlItemtxtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.Size = New System.Drawing.Size(83, 26)
        Me.layoutControlItemtxtCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoProduto.Text = "txtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoProduto.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoProduto.TextVisible = False
        '
        'layoutControlItemlblQtdEstoqueRequisicao
        '
        Me.layoutControlItemlblQtdEstoqueRequisicao.Control = Me.lblQtdEstoqueRequisicao
        Me.layoutControlItemlblQtdEstoqueRequisicao.CustomizationFormText = "lblQtdEstoqueRequisicao"
        Me.layoutControlItemlblQtdEstoqueRequisicao.Location = New System.Drawing.Point(858, 66)
        Me.layoutControlItemlblQtdEstoqueRequisicao.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemlblQtdEstoqueRequisicao.MinSize = New System.Drawing.Size(60, 17)
        Me.layoutControlItemlblQtdEstoqueRequisicao.Name = "layoutControlItemlblQtdEstoqueRequisicao"
        Me.layoutControlItemlblQtdEstoqueRequisicao.Size = New System.Drawing.Size(102, 17)
        Me.layoutControlItemlblQtdEstoqueRequisicao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblQtdEstoqueRequisicao.Text = "lblQtdEstoqueRequisicao"
        Me.layoutControlItemlblQtdEstoqueRequisicao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblQtdEstoqueRequisicao.TextToControlDistance = 0
        Me.layoutControlItemlblQtdEstoqueRequisicao.TextVisible = False
        '
        'layoutControlItemtxtQuantidadeProducao
        '
        Me.layoutControlItemtxtQuantidadeProducao.Control = Me.txtQuantidadeProducao
        Me.layoutControlItemtxtQuantidadeProducao.CustomizationFormText = "txtQuantidadeProducao"
        Me.layoutControlItemtxtQuantidadeProducao.Location = New System.Drawing.Point(858, 83)
        Me.layoutControlItemtxtQuantidadeProducao.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemtxtQuantidadeProducao.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtQuantidadeProducao.Name = "layoutControlItemtxtQuantidadeProducao"
        Me.layoutControlItemtxtQuantidadeProducao.Size = New System.Drawing.Size(102, 26)
        Me.layoutControlItemtxtQuantidadeProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQuantidadeProducao.Text = "txtQuantidadeProducao"
        Me.layoutControlItemtxtQuantidadeProducao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtQuantidadeProducao.TextToControlDistance = 0
        Me.layoutControlItemtxtQuantidadeProducao.TextVisible = False
        '
        'layoutControlItemlblQtdEstoqueAtual
        '
        Me.layoutControlItemlblQtdEstoqueAtual.Control = Me.lblQtdEstoqueAtual
        Me.layoutControlItemlblQtdEstoqueAtual.CustomizationFormText = "lblQtdEstoqueAtual"
        Me.layoutControlItemlblQtdEstoqueAtual.Location = New System.Drawing.Point(756, 66)
        Me.layoutControlItemlblQtdEstoqueAtual.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemlblQtdEstoqueAtual.MinSize = New System.Drawing.Size(85, 17)
        Me.layoutControlItemlblQtdEstoqueAtual.Name = "layoutControlItemlblQtdEstoqueAtual"
        Me.layoutControlItemlblQtdEstoqueAtual.Size = New System.Drawing.Size(102, 17)
        Me.layoutControlItemlblQtdEstoqueAtual.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblQtdEstoqueAtual.Text = "lblQtdEstoqueAtual"
        Me.layoutControlItemlblQtdEstoqueAtual.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblQtdEstoqueAtual.TextToControlDistance = 0
        Me.layoutControlItemlblQtdEstoqueAtual.TextVisible = False
        '
        'layoutControlItemtxtDescricaoEstoqueEntrada
        '
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.Control = Me.txtDescricaoEstoqueEntrada
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.CustomizationFormText = "txtDescricaoEstoqueEntrada"
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.Location = New System.Drawing.Point(609, 24)
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.MaxSize = New System.Drawing.Size(0, 60)
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.MinSize = New System.Drawing.Size(1, 40)
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.Name = "layoutControlItemtxtDescricaoEstoqueEntrada"
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.Size = New System.Drawing.Size(351, 42)
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.Text = "Estoque Entrada(F2 - Consulta Del - Limpa)"
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDescricaoEstoqueEntrada.TextSize = New System.Drawing.Size(241, 13)
        '
        'layoutControlItemtxtDescricaoEstoqueSaida
        '
        Me.layoutControlItemtxtDescricaoEstoqueSaida.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtDescricaoEstoqueSaida.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Control = Me.txtDescricaoEstoqueSaida
        Me.layoutControlItemtxtDescricaoEstoqueSaida.CustomizationFormText = "txtDescricaoEstoqueSaida"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Location = New System.Drawing.Point(200, 24)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.MaxSize = New System.Drawing.Size(0, 60)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.MinSize = New System.Drawing.Size(1, 1)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Name = "layoutControlItemtxtDescricaoEstoqueSaida"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Size = New System.Drawing.Size(373, 42)
        Me.layoutControlItemtxtDescricaoEstoqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtDescricaoEstoqueSaida.Text = "Estoque Saída(F2 - Consulta Del - Limpa)"
        Me.layoutControlItemtxtDescricaoEstoqueSaida.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDescricaoEstoqueSaida.TextSize = New System.Drawing.Size(241, 13)
        '
        'layoutControlItemtxtCodigoSetorEstoqueSaida
        '
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Control = Me.txtCodigoSetorEstoqueSaida
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.CustomizationFormText = "txtCodigoSetorEstoqueSaida"
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.MaxSize = New System.Drawing.Size(54, 0)
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Name = "layoutControlItemtxtCodigoSetorEstoqueSaida"
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Size = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Text = "txtCodigoSetorEstoqueSaida"
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.TextVisible = False
        Me.layoutControlItemtxtCodigoSetorEstoqueSaida.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemtxtCodigoSetorEstoqueEntrada
        '
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Control = Me.txtCodigoSetorEstoqueEntrada
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.CustomizationFormText = "txtCodigoSetorEstoqueEntrada"
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Location = New System.Drawing.Point(54, 0)
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.MaxSize = New System.Drawing.Size(0, 24)
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Name = "layoutControlItemtxtCodigoSetorEstoqueEntrada"
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Size = New System.Drawing.Size(942, 24)
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Text = "txtCodigoSetorEstoqueEntrada"
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.TextVisible = False
        Me.layoutControlItemtxtCodigoSetorEstoqueEntrada.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'layoutControlItemtxtNumeroProducao
        '
        Me.layoutControlItemtxtNumeroProducao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtNumeroProducao.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtNumeroProducao.Control = Me.txtNumeroProducao
        Me.layoutControlItemtxtNumeroProducao.CustomizationFormText = "txtNumeroProducao"
        Me.layoutControlItemtxtNumeroProducao.Location = New System.Drawing.Point(0, 24)
        Me.layoutControlItemtxtNumeroProducao.MaxSize = New System.Drawing.Size(245, 60)
        Me.layoutControlItemtxtNumeroProducao.MinSize = New System.Drawing.Size(1, 1)
        Me.layoutControlItemtxtNumeroProducao.Name = "layoutControlItemtxtNumeroProducao"
        Me.layoutControlItemtxtNumeroProducao.Size = New System.Drawing.Size(81, 42)
        Me.layoutControlItemtxtNumeroProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtNumeroProducao.Text = "N° Produção"
        Me.layoutControlItemtxtNumeroProducao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtNumeroProducao.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnAbreConsultaEstoqueSaida
        Me.LayoutControlItem1.CustomizationFormText = " "
        Me.LayoutControlItem1.Location = New System.Drawing.Point(573, 24)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = " "
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnAbreConsultaEstoqueEntrada
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(960, 24)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = " "
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(241, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblEspacoProducao
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(960, 66)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 17)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'layoutControlItemdtgProducao
        '
        Me.layoutControlItemdtgProducao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemdtgProducao.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemdtgProducao.Control = Me.dtgProducao
        Me.layoutControlItemdtgProducao.CustomizationFormText = "dtgProducao"
        Me.layoutControlItemdtgProducao.Location = New System.Drawing.Point(81, 24)
        Me.layoutControlItemdtgProducao.MaxSize = New System.Drawing.Size(245, 60)
        Me.layoutControlItemdtgProducao.MinSize = New System.Drawing.Size(1, 1)
        Me.layoutControlItemdtgProducao.Name = "layoutControlItemdtgProducao"
        Me.layoutControlItemdtgProducao.Size = New System.Drawing.Size(119, 42)
        Me.layoutControlItemdtgProducao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemdtgProducao.Text = "Data Produção"
        Me.layoutControlItemdtgProducao.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemdtgProducao.TextSize = New System.Drawing.Size(241, 13)
        '
        'layoutControlGroupListaProduto
        '
        Me.layoutControlGroupListaProduto.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaProduto.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupListaProduto.CustomizationFormText = "Lista de Produto"
        Me.layoutControlGroupListaProduto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaProducao})
        Me.layoutControlGroupListaProduto.Location = New System.Drawing.Point(0, 140)
        Me.layoutControlGroupListaProduto.Name = "layoutControlGroupListaProduto"
        Me.layoutControlGroupListaProduto.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaProduto.Size = New System.Drawing.Size(1002, 419)
        Me.layoutControlGroupListaProduto.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaProduto.Text = "Lista de Produto"
        '
        'layoutControlItemListaProducao
        '
        Me.layoutControlItemListaProducao.Control = Me.grdControlProdutoProducao
        Me.layoutControlItemListaProducao.CustomizationFormText = "ListaProducao"
        Me.layoutControlItemListaProducao.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemListaProducao.Name = "layoutControlItemListaProducao"
        Me.layoutControlItemListaProducao.Size = New System.Drawing.Size(1000, 398)
        Me.layoutControlItemListaProducao.Text = "ListaProducao"
        Me.layoutControlItemListaProducao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaProducao.TextToControlDistance = 0
        Me.layoutControlItemListaProducao.TextVisible = False
        '
        'aba_producaopendente
        '
        Me.aba_producaopendente.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_producaopendente.Appearance.Header.Options.UseFont = True
        Me.aba_producaopendente.Controls.Add(Me.layoutControlAbaProducaoPendente)
        Me.aba_producaopendente.Image = CType(resources.GetObject("aba_producaopendente.Image"), System.Drawing.Image)
        Me.aba_producaopendente.Name = "aba_producaopendente"
        Me.aba_producaopendente.Size = New System.Drawing.Size(1002, 559)
        Me.aba_producaopendente.Text = "Produção Pendente"
        '
        'layoutControlAbaProducaoPendente
        '
        Me.layoutControlAbaProducaoPendente.Controls.Add(Me.grdControlProdutoProducaoSelecionada)
        Me.layoutControlAbaProducaoPendente.Controls.Add(Me.grdControlProducaoPendente)
        Me.layoutControlAbaProducaoPendente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlAbaProducaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlAbaProducaoPendente.Name = "layoutControlAbaProducaoPendente"
        Me.layoutControlAbaProducaoPendente.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(123, 303, 250, 350)
        Me.layoutControlAbaProducaoPendente.OptionsFocus.EnableAutoTabOrder = False
        Me.layoutControlAbaProducaoPendente.Root = Me.layoutControlGroupAbaProducoesPendentes
        Me.layoutControlAbaProducaoPendente.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlAbaProducaoPendente.TabIndex = 19
        Me.layoutControlAbaProducaoPendente.Text = "LayoutControl2"
        '
        'grdControlProdutoProducaoSelecionada
        '
        Me.grdControlProdutoProducaoSelecionada.Location = New System.Drawing.Point(5, 355)
        Me.grdControlProdutoProducaoSelecionada.MainView = Me.grdViewProdutoProducaoSelecionada
        Me.grdControlProdutoProducaoSelecionada.MenuManager = Me.rbControlProducao
        Me.grdControlProdutoProducaoSelecionada.Name = "grdControlProdutoProducaoSelecionada"
        Me.grdControlProdutoProducaoSelecionada.Size = New System.Drawing.Size(992, 199)
        Me.grdControlProdutoProducaoSelecionada.TabIndex = 19
        Me.grdControlProdutoProducaoSelecionada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoProducaoSelecionada})
        '
        'grdViewProdutoProducaoSelecionada
        '
        Me.grdViewProdutoProducaoSelecionada.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducaoSelecionada.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutoProducaoSelecionada.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducaoSelecionada.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutoProducaoSelecionada.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducaoSelecionada.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutoProducaoSelecionada.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoProducaoSelecionada.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutoProducaoSelecionada.GridControl = Me.grdControlProdutoProducaoSelecionada
        Me.grdViewProdutoProducaoSelecionada.Name = "grdViewProdutoProducaoSelecionada"
        Me.grdViewProdutoProducaoSelecionada.OptionsView.ShowGroupPanel = False
        '
        'grdControlProducaoPendente
        '
        Me.grdControlProducaoPendente.Location = New System.Drawing.Point(5, 30)
        Me.grdControlProducaoPendente.MainView = Me.grdViewProducaoPendente
        Me.grdControlProducaoPendente.MenuManager = Me.rbControlProducao
        Me.grdControlProducaoPendente.Name = "grdControlProducaoPendente"
        Me.grdControlProducaoPendente.Size = New System.Drawing.Size(992, 290)
        Me.grdControlProducaoPendente.TabIndex = 17
        Me.grdControlProducaoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProducaoPendente})
        '
        'grdViewProducaoPendente
        '
        Me.grdViewProducaoPendente.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProducaoPendente.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProducaoPendente.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProducaoPendente.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProducaoPendente.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProducaoPendente.Appearance.Row.Options.UseFont = True
        Me.grdViewProducaoPendente.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProducaoPendente.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProducaoPendente.GridControl = Me.grdControlProducaoPendente
        Me.grdViewProducaoPendente.Name = "grdViewProducaoPendente"
        Me.grdViewProducaoPendente.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupAbaProducoesPendentes
        '
        Me.layoutControlGroupAbaProducoesPendentes.CustomizationFormText = "layoutControlGroupAbaProducoesPendentes"
        Me.layoutControlGroupAbaProducoesPendentes.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupAbaProducoesPendentes.GroupBordersVisible = False
        Me.layoutControlGroupAbaProducoesPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada, Me.layoutControlGroupListaProducaoPendente})
        Me.layoutControlGroupAbaProducoesPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupAbaProducoesPendentes.Name = "layoutControlGroupAbaProducoesPendentes"
        Me.layoutControlGroupAbaProducoesPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupAbaProducoesPendentes.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupAbaProducoesPendentes.Text = "layoutControlGroupAbaProducoesPendentes"
        Me.layoutControlGroupAbaProducoesPendentes.TextVisible = False
        '
        'layoutControlGroupListaProdutosProducaoPendenteSelecionada
        '
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.CaptionImage = CType(resources.GetObject("layoutControlGroupListaProdutosProducaoPendenteSelecionada.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.CustomizationFormText = "Produtos da Produção Pendente Selecionada"
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaProdutosProducaoSelecionada})
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Location = New System.Drawing.Point(0, 325)
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Name = "layoutControlGroupListaProdutosProducaoPendenteSelecionada"
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Size = New System.Drawing.Size(1002, 234)
        Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada.Text = "Produtos da Produção Pendente Selecionada"
        '
        'layoutControlItemListaProdutosProducaoSelecionada
        '
        Me.layoutControlItemListaProdutosProducaoSelecionada.Control = Me.grdControlProdutoProducaoSelecionada
        Me.layoutControlItemListaProdutosProducaoSelecionada.CustomizationFormText = "ProdutosProducaoSelecionada"
        Me.layoutControlItemListaProdutosProducaoSelecionada.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemListaProdutosProducaoSelecionada.Name = "layoutControlItemListaProdutosProducaoSelecionada"
        Me.layoutControlItemListaProdutosProducaoSelecionada.Size = New System.Drawing.Size(996, 203)
        Me.layoutControlItemListaProdutosProducaoSelecionada.Text = "ProdutosProducaoSelecionada"
        Me.layoutControlItemListaProdutosProducaoSelecionada.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaProdutosProducaoSelecionada.TextToControlDistance = 0
        Me.layoutControlItemListaProdutosProducaoSelecionada.TextVisible = False
        '
        'layoutControlGroupListaProducaoPendente
        '
        Me.layoutControlGroupListaProducaoPendente.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaProducaoPendente.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupListaProducaoPendente.CaptionImage = CType(resources.GetObject("layoutControlGroupListaProducaoPendente.CaptionImage"), System.Drawing.Image)
        Me.layoutControlGroupListaProducaoPendente.CustomizationFormText = "Produções Pendentes"
        Me.layoutControlGroupListaProducaoPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemListaProducaoPendente})
        Me.layoutControlGroupListaProducaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupListaProducaoPendente.Name = "layoutControlGroupListaProducaoPendente"
        Me.layoutControlGroupListaProducaoPendente.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaProducaoPendente.Size = New System.Drawing.Size(1002, 325)
        Me.layoutControlGroupListaProducaoPendente.Text = "Produções Pendentes"
        '
        'layoutControlItemListaProducaoPendente
        '
        Me.layoutControlItemListaProducaoPendente.Control = Me.grdControlProducaoPendente
        Me.layoutControlItemListaProducaoPendente.CustomizationFormText = "ListaProducaoPendente"
        Me.layoutControlItemListaProducaoPendente.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemListaProducaoPendente.Name = "layoutControlItemListaProducaoPendente"
        Me.layoutControlItemListaProducaoPendente.Size = New System.Drawing.Size(996, 294)
        Me.layoutControlItemListaProducaoPendente.Text = "ListaProducaoPendente"
        Me.layoutControlItemListaProducaoPendente.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemListaProducaoPendente.TextToControlDistance = 0
        Me.layoutControlItemListaProducaoPendente.TextVisible = False
        '
        'frm_producao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.TabControlProdutoProducao)
        Me.Controls.Add(Me.rsBarProducao)
        Me.Controls.Add(Me.rbControlProducao)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_producao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Produto Produção"
        CType(Me.rbControlProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControlProdutoProducao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlProdutoProducao.ResumeLayout(False)
        Me.aba_producao.ResumeLayout(False)
        CType(Me.layoutControlAbaProducao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlAbaProducao.ResumeLayout(False)
        CType(Me.txtRendimentoReceita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgProducao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtgProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutoProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSetorEstoqueEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantidadeProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuantidadeEstoqueAtual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoQtd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroProducao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSetorEstoqueSaida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupCamposProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblTipoOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblTipoQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblPerda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnAdicionarProdutoProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQuantidadeEstoqueAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtRendimentoReceita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtTipoQtd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemdtgVencimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblQtdEstoqueRequisicao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQuantidadeProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblQtdEstoqueAtual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoqueSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoqueEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtNumeroProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemdtgProducao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListaProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaProducao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_producaopendente.ResumeLayout(False)
        CType(Me.layoutControlAbaProducaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlAbaProducaoPendente.ResumeLayout(False)
        CType(Me.grdControlProdutoProducaoSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoProducaoSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProducaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProducaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupAbaProducoesPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListaProdutosProducaoPendenteSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaProdutosProducaoSelecionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListaProducaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemListaProducaoPendente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
