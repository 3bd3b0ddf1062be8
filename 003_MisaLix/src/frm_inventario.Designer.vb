Partial Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_inventario))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarInventario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirInventario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMontaLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirLista = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalculadora = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnReimprimirInventario = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnReemprimirInventarioCompras = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgFinalizarInventario = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExcluirInventario = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgMontarLista = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimirLista = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgReimprimirInventario = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tabControlInventario = New DevExpress.XtraTab.XtraTabControl()
        Me.abaInventario = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndVenda = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtdVenda = New DevExpress.XtraEditors.TextEdit()
        Me.txtObservacaoProduto = New DevExpress.XtraEditors.MemoEdit()
        Me.rGroupSeparaInventário = New DevExpress.XtraEditors.RadioGroup()
        Me.btnPesquisaUsuario = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisaEstoque = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNumeroCadastroInventario = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomeOperadorInventario = New DevExpress.XtraEditors.LabelControl()
        Me.lblUndCompra = New DevExpress.XtraEditors.LabelControl()
        Me.lblFatorProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblQtdEstoqueAtualProduto = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescricaoProduto = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoInventario = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlInventario = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInventario = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpDataContagem = New DevExpress.XtraEditors.DateEdit()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.txtQtdCompra = New DevExpress.XtraEditors.TextEdit()
        Me.lblObservacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroInventario = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataContagem = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoOperador = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSetorEstoque = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarProdutoInventario = New DevExpress.XtraEditors.SimpleButton()
        Me.layoutControlGroupAbaInventario = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupInventario = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemtxtObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblObservacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemdtpDataContagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoOperador = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblNumeroInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblDataContagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblFatorProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblDescricaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblQtdEstoqueAtualProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblUnidadeProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtDescricaoSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblNumeroCadastroInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisaEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemlblOperadorInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCodigoSetorEstoque = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtObservacaoProduto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnAdicionarProdutoInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtQuantidadeEstoqueContada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaInventarioPendentes = New DevExpress.XtraTab.XtraTabPage()
        Me.layoutControlGridInventariosProdutosInventarios = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosInventarioSelecionado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosInventarioSelecionado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlListaInventarioPendentes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewListaInventarioPendentes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupInventariosPendentes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlListaInventarioPendentes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupListaProdutosInventariosSelecionados = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaInventarioFavorito = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtNomeFavoritos = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravarFavoritos = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlProdutosFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutosFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlFavoritos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFavoritos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgInventarioFavoritos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupFavoritos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemFavoritosInventario = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemProdutosFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItembtnGravarFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtNomeFavoritos = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaInventariosRealizados = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutosInventarioRealizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoInventarioRealizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlInventarioRealizados = New DevExpress.XtraGrid.GridControl()
        Me.grdViewInventarioRealizados = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemgrdControlInventarioRealizados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemgrdControlProdutosInventarioRealizado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlInventario.SuspendLayout()
        Me.abaInventario.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacaoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rGroupSeparaInventário.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoInventario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataContagem.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataContagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupAbaInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemdtpDataContagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoOperador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblNumeroInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblDataContagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblFatorProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblQtdEstoqueAtualProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblUnidadeProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtDescricaoSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblNumeroCadastroInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisaEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemlblOperadorInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtObservacaoProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnAdicionarProdutoInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtQuantidadeEstoqueContada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaInventarioPendentes.SuspendLayout()
        CType(Me.layoutControlGridInventariosProdutosInventarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControlGridInventariosProdutosInventarios.SuspendLayout()
        CType(Me.grdControlProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlListaInventarioPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewListaInventarioPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupInventariosPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlListaInventarioPendentes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupListaProdutosInventariosSelecionados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaInventarioFavorito.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtNomeFavoritos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInventarioFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemFavoritosInventario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemProdutosFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItembtnGravarFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtNomeFavoritos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.abaInventariosRealizados.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutosInventarioRealizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoInventarioRealizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlInventarioRealizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewInventarioRealizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlInventarioRealizados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemgrdControlProdutosInventarioRealizado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnFinalizarInventario, Me.btnExcluirInventario, Me.btnMontaLista, Me.btnImprimirLista, Me.btnCalculadora, Me.btnVoltar, Me.BarStaticItem1, Me.btnExpandir, Me.btnContrair, Me.btnReimprimirInventario, Me.BarSubItem1, Me.btnReemprimirInventarioCompras, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        ToolTipTitleItem1.Text = "Novo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "A função desse botão e limpar a tela e atualizar as listas para poder gerar um n" & _
            "ovo inventário."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnNovo.SuperTip = SuperToolTip1
        '
        'btnFinalizarInventario
        '
        Me.btnFinalizarInventario.Caption = "Finalizar Inventário(F5)"
        Me.btnFinalizarInventario.Glyph = CType(resources.GetObject("btnFinalizarInventario.Glyph"), System.Drawing.Image)
        Me.btnFinalizarInventario.Id = 2
        Me.btnFinalizarInventario.LargeGlyph = CType(resources.GetObject("btnFinalizarInventario.LargeGlyph"), System.Drawing.Image)
        Me.btnFinalizarInventario.Name = "btnFinalizarInventario"
        ToolTipTitleItem3.Text = "Finalizar Inventário"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Realiza a finalização do inventário selecionado no momento com as quantidades atu" & _
            "ais do produto no estoque e faz o gerenciamento do histórico dos produtos."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Gw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem8)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnFinalizarInventario.SuperTip = SuperToolTip2
        '
        'btnExcluirInventario
        '
        Me.btnExcluirInventario.Caption = "Excluir Inventário(F8)"
        Me.btnExcluirInventario.Glyph = CType(resources.GetObject("btnExcluirInventario.Glyph"), System.Drawing.Image)
        Me.btnExcluirInventario.Id = 3
        Me.btnExcluirInventario.LargeGlyph = CType(resources.GetObject("btnExcluirInventario.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluirInventario.Name = "btnExcluirInventario"
        ToolTipTitleItem5.Text = "Excluir Inventário"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "A função desse botão e fazer a exclusão do inventário selecionado."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem9)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnExcluirInventario.SuperTip = SuperToolTip3
        '
        'btnMontaLista
        '
        Me.btnMontaLista.Caption = "Monta Lista"
        Me.btnMontaLista.Glyph = CType(resources.GetObject("btnMontaLista.Glyph"), System.Drawing.Image)
        Me.btnMontaLista.Id = 4
        Me.btnMontaLista.LargeGlyph = CType(resources.GetObject("btnMontaLista.LargeGlyph"), System.Drawing.Image)
        Me.btnMontaLista.Name = "btnMontaLista"
        ToolTipTitleItem7.Text = "Montar Lista"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Monta uma lista no inventário atual com os produtos que são selecionados na tela " & _
            "de montagem."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnMontaLista.SuperTip = SuperToolTip4
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.Caption = "Imprimir Lista"
        Me.btnImprimirLista.Glyph = CType(resources.GetObject("btnImprimirLista.Glyph"), System.Drawing.Image)
        Me.btnImprimirLista.Id = 5
        Me.btnImprimirLista.LargeGlyph = CType(resources.GetObject("btnImprimirLista.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        ToolTipTitleItem9.Text = "Imprimir Lista"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "A função imprimi a lista dos produtos sem informar as quantidades para que a cont" & _
            "agem sejá feita e o operador possa informar no relatório."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Gw"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem10)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnImprimirLista.SuperTip = SuperToolTip5
        '
        'btnCalculadora
        '
        Me.btnCalculadora.Caption = "Calculadora"
        Me.btnCalculadora.Glyph = CType(resources.GetObject("btnCalculadora.Glyph"), System.Drawing.Image)
        Me.btnCalculadora.Id = 6
        Me.btnCalculadora.LargeGlyph = CType(resources.GetObject("btnCalculadora.LargeGlyph"), System.Drawing.Image)
        Me.btnCalculadora.Name = "btnCalculadora"
        ToolTipTitleItem11.Text = "Calculadora"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Abre a calculadora do sistema para que possa ser feita algum calculo."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Gw"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem1)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.btnCalculadora.SuperTip = SuperToolTip6
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 8
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        ToolTipTitleItem13.Text = "Voltar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Fecha o formulário de inventário assim voltando para o menu principal do sistema."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Gw"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.btnVoltar.SuperTip = SuperToolTip7
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 10
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 11
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnReimprimirInventario
        '
        Me.btnReimprimirInventario.Caption = "Inventário unidade venda"
        Me.btnReimprimirInventario.Glyph = CType(resources.GetObject("btnReimprimirInventario.Glyph"), System.Drawing.Image)
        Me.btnReimprimirInventario.Id = 12
        Me.btnReimprimirInventario.LargeGlyph = CType(resources.GetObject("btnReimprimirInventario.LargeGlyph"), System.Drawing.Image)
        Me.btnReimprimirInventario.Name = "btnReimprimirInventario"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Reemprimir Relatório"
        Me.BarSubItem1.Id = 13
        Me.BarSubItem1.LargeGlyph = CType(resources.GetObject("BarSubItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnReimprimirInventario), New DevExpress.XtraBars.LinkPersistInfo(Me.btnReemprimirInventarioCompras)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnReemprimirInventarioCompras
        '
        Me.btnReemprimirInventarioCompras.Caption = "Inventário unidade de compra"
        Me.btnReemprimirInventarioCompras.Glyph = CType(resources.GetObject("btnReemprimirInventarioCompras.Glyph"), System.Drawing.Image)
        Me.btnReemprimirInventarioCompras.Id = 14
        Me.btnReemprimirInventarioCompras.Name = "btnReemprimirInventarioCompras"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 15
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.rpgFinalizarInventario, Me.rpgExcluirInventario, Me.rpgMontarLista, Me.rpgImprimirLista, Me.rpgReimprimirInventario, Me.RibbonPageGroup6, Me.rpgExpandir, Me.rpgContrair, Me.rpgVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpgNovo
        '
        Me.rpgNovo.AllowTextClipping = False
        Me.rpgNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpgNovo.Name = "rpgNovo"
        Me.rpgNovo.ShowCaptionButton = False
        '
        'rpgFinalizarInventario
        '
        Me.rpgFinalizarInventario.AllowTextClipping = False
        Me.rpgFinalizarInventario.ItemLinks.Add(Me.btnFinalizarInventario)
        Me.rpgFinalizarInventario.Name = "rpgFinalizarInventario"
        Me.rpgFinalizarInventario.ShowCaptionButton = False
        '
        'rpgExcluirInventario
        '
        Me.rpgExcluirInventario.AllowTextClipping = False
        Me.rpgExcluirInventario.ItemLinks.Add(Me.btnExcluirInventario)
        Me.rpgExcluirInventario.Name = "rpgExcluirInventario"
        Me.rpgExcluirInventario.ShowCaptionButton = False
        '
        'rpgMontarLista
        '
        Me.rpgMontarLista.AllowTextClipping = False
        Me.rpgMontarLista.ItemLinks.Add(Me.btnMontaLista)
        Me.rpgMontarLista.Name = "rpgMontarLista"
        Me.rpgMontarLista.ShowCaptionButton = False
        '
        'rpgImprimirLista
        '
        Me.rpgImprimirLista.AllowTextClipping = False
        Me.rpgImprimirLista.ItemLinks.Add(Me.btnImprimirLista)
        Me.rpgImprimirLista.Name = "rpgImprimirLista"
        Me.rpgImprimirLista.ShowCaptionButton = False
        '
        'rpgReimprimirInventario
        '
        Me.rpgReimprimirInventario.AllowTextClipping = False
        Me.rpgReimprimirInventario.ItemLinks.Add(Me.BarSubItem1)
        Me.rpgReimprimirInventario.Name = "rpgReimprimirInventario"
        Me.rpgReimprimirInventario.ShowCaptionButton = False
        Me.rpgReimprimirInventario.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnCalculadora)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        Me.RibbonPageGroup6.Visible = False
        '
        'rpgExpandir
        '
        Me.rpgExpandir.AllowTextClipping = False
        Me.rpgExpandir.ItemLinks.Add(Me.btnExpandir)
        Me.rpgExpandir.Name = "rpgExpandir"
        Me.rpgExpandir.ShowCaptionButton = False
        '
        'rpgContrair
        '
        Me.rpgContrair.AllowTextClipping = False
        Me.rpgContrair.ItemLinks.Add(Me.btnContrair)
        Me.rpgContrair.Name = "rpgContrair"
        Me.rpgContrair.ShowCaptionButton = False
        '
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'tabControlInventario
        '
        Me.tabControlInventario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControlInventario.Appearance.Options.UseFont = True
        Me.tabControlInventario.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControlInventario.Location = New System.Drawing.Point(0, 115)
        Me.tabControlInventario.Name = "tabControlInventario"
        Me.tabControlInventario.SelectedTabPage = Me.abaInventario
        Me.tabControlInventario.Size = New System.Drawing.Size(1008, 590)
        Me.tabControlInventario.TabIndex = 2
        Me.tabControlInventario.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.abaInventario, Me.abaInventarioPendentes, Me.abaInventarioFavorito, Me.abaInventariosRealizados})
        '
        'abaInventario
        '
        Me.abaInventario.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventario.Appearance.Header.Options.UseFont = True
        Me.abaInventario.Controls.Add(Me.LayoutControl1)
        Me.abaInventario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventario.Image = CType(resources.GetObject("abaInventario.Image"), System.Drawing.Image)
        Me.abaInventario.Name = "abaInventario"
        Me.abaInventario.Size = New System.Drawing.Size(1002, 559)
        Me.abaInventario.Text = "Inventário"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.lblTotal)
        Me.LayoutControl1.Controls.Add(Me.lblUndVenda)
        Me.LayoutControl1.Controls.Add(Me.txtQtdVenda)
        Me.LayoutControl1.Controls.Add(Me.txtObservacaoProduto)
        Me.LayoutControl1.Controls.Add(Me.rGroupSeparaInventário)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaUsuario)
        Me.LayoutControl1.Controls.Add(Me.btnPesquisaEstoque)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroCadastroInventario)
        Me.LayoutControl1.Controls.Add(Me.txtDescricaoSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.lblNomeOperadorInventario)
        Me.LayoutControl1.Controls.Add(Me.lblUndCompra)
        Me.LayoutControl1.Controls.Add(Me.lblFatorProduto)
        Me.LayoutControl1.Controls.Add(Me.lblQtdEstoqueAtualProduto)
        Me.LayoutControl1.Controls.Add(Me.lblDescricaoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoInventario)
        Me.LayoutControl1.Controls.Add(Me.grdControlInventario)
        Me.LayoutControl1.Controls.Add(Me.dtpDataContagem)
        Me.LayoutControl1.Controls.Add(Me.txtObservacao)
        Me.LayoutControl1.Controls.Add(Me.txtQtdCompra)
        Me.LayoutControl1.Controls.Add(Me.lblObservacao)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroInventario)
        Me.LayoutControl1.Controls.Add(Me.lblDataContagem)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoProduto)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoOperador)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoSetorEstoque)
        Me.LayoutControl1.Controls.Add(Me.btnAdicionarProdutoInventario)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(189, 313, 369, 517)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.layoutControlGroupAbaInventario
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblTotal
        '
        Me.lblTotal.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTotal.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblTotal.Location = New System.Drawing.Point(865, 107)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(130, 20)
        Me.lblTotal.StyleController = Me.LayoutControl1
        Me.lblTotal.TabIndex = 15
        '
        'lblUndVenda
        '
        Me.lblUndVenda.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndVenda.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndVenda.Location = New System.Drawing.Point(811, 107)
        Me.lblUndVenda.Name = "lblUndVenda"
        Me.lblUndVenda.Size = New System.Drawing.Size(50, 20)
        Me.lblUndVenda.StyleController = Me.LayoutControl1
        Me.lblUndVenda.TabIndex = 14
        '
        'txtQtdVenda
        '
        Me.txtQtdVenda.Location = New System.Drawing.Point(707, 107)
        Me.txtQtdVenda.MenuManager = Me.RibbonControl1
        Me.txtQtdVenda.Name = "txtQtdVenda"
        Me.txtQtdVenda.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdVenda.Properties.Appearance.Options.UseFont = True
        Me.txtQtdVenda.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdVenda.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdVenda.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdVenda.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdVenda.Size = New System.Drawing.Size(100, 20)
        Me.txtQtdVenda.StyleController = Me.LayoutControl1
        Me.txtQtdVenda.TabIndex = 13
        '
        'txtObservacaoProduto
        '
        Me.txtObservacaoProduto.Location = New System.Drawing.Point(7, 147)
        Me.txtObservacaoProduto.MenuManager = Me.RibbonControl1
        Me.txtObservacaoProduto.Name = "txtObservacaoProduto"
        Me.txtObservacaoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacaoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtObservacaoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacaoProduto.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacaoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacaoProduto.Properties.AppearanceFocused.Options.UseFont = True
        Me.txtObservacaoProduto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacaoProduto.Properties.MaxLength = 150
        Me.txtObservacaoProduto.Size = New System.Drawing.Size(944, 20)
        Me.txtObservacaoProduto.StyleController = Me.LayoutControl1
        Me.txtObservacaoProduto.TabIndex = 16
        Me.txtObservacaoProduto.UseOptimizedRendering = True
        '
        'rGroupSeparaInventário
        '
        Me.rGroupSeparaInventário.Location = New System.Drawing.Point(737, 204)
        Me.rGroupSeparaInventário.MenuManager = Me.RibbonControl1
        Me.rGroupSeparaInventário.Name = "rGroupSeparaInventário"
        Me.rGroupSeparaInventário.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Listagem"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Por Grupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Por SubGrupo"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Por Grupo e SubGrupo")})
        Me.rGroupSeparaInventário.Size = New System.Drawing.Size(258, 40)
        Me.rGroupSeparaInventário.StyleController = Me.LayoutControl1
        Me.rGroupSeparaInventário.TabIndex = 19
        '
        'btnPesquisaUsuario
        '
        Me.btnPesquisaUsuario.Image = CType(resources.GetObject("btnPesquisaUsuario.Image"), System.Drawing.Image)
        Me.btnPesquisaUsuario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaUsuario.Location = New System.Drawing.Point(577, 42)
        Me.btnPesquisaUsuario.Name = "btnPesquisaUsuario"
        Me.btnPesquisaUsuario.Size = New System.Drawing.Size(34, 22)
        Me.btnPesquisaUsuario.StyleController = Me.LayoutControl1
        Me.btnPesquisaUsuario.TabIndex = 19
        '
        'btnPesquisaEstoque
        '
        Me.btnPesquisaEstoque.Image = CType(resources.GetObject("btnPesquisaEstoque.Image"), System.Drawing.Image)
        Me.btnPesquisaEstoque.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPesquisaEstoque.Location = New System.Drawing.Point(420, 42)
        Me.btnPesquisaEstoque.Name = "btnPesquisaEstoque"
        Me.btnPesquisaEstoque.Size = New System.Drawing.Size(34, 22)
        Me.btnPesquisaEstoque.StyleController = Me.LayoutControl1
        Me.btnPesquisaEstoque.TabIndex = 18
        '
        'lblNumeroCadastroInventario
        '
        Me.lblNumeroCadastroInventario.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroCadastroInventario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCadastroInventario.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroCadastroInventario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNumeroCadastroInventario.Location = New System.Drawing.Point(7, 67)
        Me.lblNumeroCadastroInventario.Name = "lblNumeroCadastroInventario"
        Me.lblNumeroCadastroInventario.Size = New System.Drawing.Size(80, 20)
        Me.lblNumeroCadastroInventario.StyleController = Me.LayoutControl1
        Me.lblNumeroCadastroInventario.TabIndex = 17
        '
        'txtDescricaoSetorEstoque
        '
        Me.txtDescricaoSetorEstoque.EnterMoveNextControl = True
        Me.txtDescricaoSetorEstoque.Location = New System.Drawing.Point(185, 42)
        Me.txtDescricaoSetorEstoque.MenuManager = Me.RibbonControl1
        Me.txtDescricaoSetorEstoque.Name = "txtDescricaoSetorEstoque"
        Me.txtDescricaoSetorEstoque.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoque.Properties.Appearance.Options.UseFont = True
        Me.txtDescricaoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoSetorEstoque.Properties.ReadOnly = True
        Me.txtDescricaoSetorEstoque.Size = New System.Drawing.Size(231, 20)
        Me.txtDescricaoSetorEstoque.StyleController = Me.LayoutControl1
        Me.txtDescricaoSetorEstoque.TabIndex = 4
        '
        'lblNomeOperadorInventario
        '
        Me.lblNomeOperadorInventario.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNomeOperadorInventario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeOperadorInventario.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNomeOperadorInventario.Location = New System.Drawing.Point(615, 42)
        Me.lblNomeOperadorInventario.Name = "lblNomeOperadorInventario"
        Me.lblNomeOperadorInventario.Size = New System.Drawing.Size(380, 21)
        Me.lblNomeOperadorInventario.StyleController = Me.LayoutControl1
        Me.lblNomeOperadorInventario.TabIndex = 6
        '
        'lblUndCompra
        '
        Me.lblUndCompra.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblUndCompra.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUndCompra.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblUndCompra.Location = New System.Drawing.Point(653, 107)
        Me.lblUndCompra.Name = "lblUndCompra"
        Me.lblUndCompra.Size = New System.Drawing.Size(50, 20)
        Me.lblUndCompra.StyleController = Me.LayoutControl1
        Me.lblUndCompra.TabIndex = 12
        '
        'lblFatorProduto
        '
        Me.lblFatorProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblFatorProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFatorProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblFatorProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFatorProduto.Location = New System.Drawing.Point(381, 107)
        Me.lblFatorProduto.Name = "lblFatorProduto"
        Me.lblFatorProduto.Size = New System.Drawing.Size(60, 20)
        Me.lblFatorProduto.StyleController = Me.LayoutControl1
        Me.lblFatorProduto.TabIndex = 9
        '
        'lblQtdEstoqueAtualProduto
        '
        Me.lblQtdEstoqueAtualProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblQtdEstoqueAtualProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdEstoqueAtualProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblQtdEstoqueAtualProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblQtdEstoqueAtualProduto.Location = New System.Drawing.Point(445, 107)
        Me.lblQtdEstoqueAtualProduto.Name = "lblQtdEstoqueAtualProduto"
        Me.lblQtdEstoqueAtualProduto.Size = New System.Drawing.Size(100, 20)
        Me.lblQtdEstoqueAtualProduto.StyleController = Me.LayoutControl1
        Me.lblQtdEstoqueAtualProduto.TabIndex = 10
        '
        'lblDescricaoProduto
        '
        Me.lblDescricaoProduto.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblDescricaoProduto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoProduto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblDescricaoProduto.Location = New System.Drawing.Point(100, 107)
        Me.lblDescricaoProduto.Name = "lblDescricaoProduto"
        Me.lblDescricaoProduto.Size = New System.Drawing.Size(277, 20)
        Me.lblDescricaoProduto.StyleController = Me.LayoutControl1
        Me.lblDescricaoProduto.TabIndex = 8
        '
        'txtCodigoInventario
        '
        Me.txtCodigoInventario.Location = New System.Drawing.Point(7, 43)
        Me.txtCodigoInventario.MenuManager = Me.RibbonControl1
        Me.txtCodigoInventario.Name = "txtCodigoInventario"
        Me.txtCodigoInventario.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoInventario.StyleController = Me.LayoutControl1
        Me.txtCodigoInventario.TabIndex = 0
        Me.txtCodigoInventario.Visible = False
        '
        'grdControlInventario
        '
        Me.grdControlInventario.Location = New System.Drawing.Point(2, 253)
        Me.grdControlInventario.MainView = Me.grdViewInventario
        Me.grdControlInventario.MenuManager = Me.RibbonControl1
        Me.grdControlInventario.Name = "grdControlInventario"
        Me.grdControlInventario.Size = New System.Drawing.Size(998, 304)
        Me.grdControlInventario.TabIndex = 20
        Me.grdControlInventario.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInventario})
        '
        'grdViewInventario
        '
        Me.grdViewInventario.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventario.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewInventario.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventario.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewInventario.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventario.Appearance.Row.Options.UseFont = True
        Me.grdViewInventario.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventario.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewInventario.GridControl = Me.grdControlInventario
        Me.grdViewInventario.Name = "grdViewInventario"
        Me.grdViewInventario.OptionsView.ShowGroupPanel = False
        '
        'dtpDataContagem
        '
        Me.dtpDataContagem.EditValue = Nothing
        Me.dtpDataContagem.EnterMoveNextControl = True
        Me.dtpDataContagem.Location = New System.Drawing.Point(91, 43)
        Me.dtpDataContagem.MenuManager = Me.RibbonControl1
        Me.dtpDataContagem.Name = "dtpDataContagem"
        Me.dtpDataContagem.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDataContagem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataContagem.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDataContagem.Properties.Appearance.Options.UseFont = True
        Me.dtpDataContagem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataContagem.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataContagem.Size = New System.Drawing.Size(90, 20)
        Me.dtpDataContagem.StyleController = Me.LayoutControl1
        Me.dtpDataContagem.TabIndex = 2
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(7, 188)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Size = New System.Drawing.Size(726, 56)
        Me.txtObservacao.StyleController = Me.LayoutControl1
        Me.txtObservacao.TabIndex = 18
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'txtQtdCompra
        '
        Me.txtQtdCompra.EnterMoveNextControl = True
        Me.txtQtdCompra.Location = New System.Drawing.Point(549, 107)
        Me.txtQtdCompra.MenuManager = Me.RibbonControl1
        Me.txtQtdCompra.Name = "txtQtdCompra"
        Me.txtQtdCompra.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtdCompra.Properties.Appearance.Options.UseFont = True
        Me.txtQtdCompra.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQtdCompra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtQtdCompra.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtQtdCompra.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtQtdCompra.Size = New System.Drawing.Size(100, 20)
        Me.txtQtdCompra.StyleController = Me.LayoutControl1
        Me.txtQtdCompra.TabIndex = 11
        '
        'lblObservacao
        '
        Me.lblObservacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservacao.Location = New System.Drawing.Point(7, 171)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacao.StyleController = Me.LayoutControl1
        Me.lblObservacao.TabIndex = 13
        Me.lblObservacao.Text = "Observação"
        '
        'lblNumeroInventario
        '
        Me.lblNumeroInventario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroInventario.Location = New System.Drawing.Point(7, 26)
        Me.lblNumeroInventario.Name = "lblNumeroInventario"
        Me.lblNumeroInventario.Size = New System.Drawing.Size(76, 13)
        Me.lblNumeroInventario.StyleController = Me.LayoutControl1
        Me.lblNumeroInventario.TabIndex = 0
        Me.lblNumeroInventario.Text = "N° Inventário"
        '
        'lblDataContagem
        '
        Me.lblDataContagem.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataContagem.Location = New System.Drawing.Point(91, 26)
        Me.lblDataContagem.Name = "lblDataContagem"
        Me.lblDataContagem.Size = New System.Drawing.Size(90, 13)
        Me.lblDataContagem.StyleController = Me.LayoutControl1
        Me.lblDataContagem.TabIndex = 1
        Me.lblDataContagem.Text = "Data Contagem"
        '
        'txtCodigoProduto
        '
        Me.txtCodigoProduto.EnterMoveNextControl = True
        Me.txtCodigoProduto.Location = New System.Drawing.Point(7, 107)
        Me.txtCodigoProduto.MenuManager = Me.RibbonControl1
        Me.txtCodigoProduto.Name = "txtCodigoProduto"
        Me.txtCodigoProduto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoProduto.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoProduto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoProduto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoProduto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoProduto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoProduto.Size = New System.Drawing.Size(89, 20)
        Me.txtCodigoProduto.StyleController = Me.LayoutControl1
        Me.txtCodigoProduto.TabIndex = 7
        '
        'txtCodigoOperador
        '
        Me.txtCodigoOperador.Enabled = False
        Me.txtCodigoOperador.EnterMoveNextControl = True
        Me.txtCodigoOperador.Location = New System.Drawing.Point(458, 42)
        Me.txtCodigoOperador.MenuManager = Me.RibbonControl1
        Me.txtCodigoOperador.Name = "txtCodigoOperador"
        Me.txtCodigoOperador.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoOperador.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoOperador.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCodigoOperador.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCodigoOperador.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoOperador.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoOperador.Size = New System.Drawing.Size(115, 20)
        Me.txtCodigoOperador.StyleController = Me.LayoutControl1
        Me.txtCodigoOperador.TabIndex = 5
        '
        'txtCodigoSetorEstoque
        '
        Me.txtCodigoSetorEstoque.EnterMoveNextControl = True
        Me.txtCodigoSetorEstoque.Location = New System.Drawing.Point(185, 66)
        Me.txtCodigoSetorEstoque.MenuManager = Me.RibbonControl1
        Me.txtCodigoSetorEstoque.Name = "txtCodigoSetorEstoque"
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetorEstoque.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetorEstoque.Size = New System.Drawing.Size(231, 20)
        Me.txtCodigoSetorEstoque.StyleController = Me.LayoutControl1
        Me.txtCodigoSetorEstoque.TabIndex = 3
        '
        'btnAdicionarProdutoInventario
        '
        Me.btnAdicionarProdutoInventario.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionarProdutoInventario.Appearance.Options.UseFont = True
        Me.btnAdicionarProdutoInventario.Image = CType(resources.GetObject("btnAdicionarProdutoInventario.Image"), System.Drawing.Image)
        Me.btnAdicionarProdutoInventario.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionarProdutoInventario.Location = New System.Drawing.Point(955, 131)
        Me.btnAdicionarProdutoInventario.Name = "btnAdicionarProdutoInventario"
        Me.btnAdicionarProdutoInventario.Size = New System.Drawing.Size(40, 36)
        Me.btnAdicionarProdutoInventario.StyleController = Me.LayoutControl1
        Me.btnAdicionarProdutoInventario.TabIndex = 17
        '
        'layoutControlGroupAbaInventario
        '
        Me.layoutControlGroupAbaInventario.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupAbaInventario.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupAbaInventario.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupAbaInventario.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlGroupAbaInventario.CustomizationFormText = "AbaInventario"
        Me.layoutControlGroupAbaInventario.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupAbaInventario.GroupBordersVisible = False
        Me.layoutControlGroupAbaInventario.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupInventario, Me.layoutControlItemgrdControlInventario})
        Me.layoutControlGroupAbaInventario.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupAbaInventario.Name = "layoutControlGroupAbaInventario"
        Me.layoutControlGroupAbaInventario.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupAbaInventario.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupAbaInventario.Text = "AbaInventario"
        Me.layoutControlGroupAbaInventario.TextVisible = False
        '
        'layoutControlGroupInventario
        '
        Me.layoutControlGroupInventario.CustomizationFormText = "Inventario"
        Me.layoutControlGroupInventario.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemtxtObservacao, Me.layoutControlItemlblObservacao, Me.layoutControlItemtxtCodigoProduto, Me.layoutControlItemtxtCodigoInventario, Me.layoutControlItemdtpDataContagem, Me.layoutControlItemtxtCodigoOperador, Me.layoutControlItemlblNumeroInventario, Me.layoutControlItemlblDataContagem, Me.layoutControlItemlblFatorProduto, Me.layoutControlItemlblDescricaoProduto, Me.layoutControlItemlblQtdEstoqueAtualProduto, Me.layoutControlItemlblUnidadeProduto, Me.layoutControlItemtxtDescricaoSetorEstoque, Me.layoutControlItemlblNumeroCadastroInventario, Me.layoutControlItembtnPesquisaEstoque, Me.layoutControlItemlblOperadorInventario, Me.layoutControlItemtxtCodigoSetorEstoque, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.lcitxtObservacaoProduto, Me.layoutControlItembtnAdicionarProdutoInventario, Me.layoutControlItemtxtQuantidadeEstoqueContada, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.layoutControlGroupInventario.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupInventario.Name = "layoutControlGroupInventario"
        Me.layoutControlGroupInventario.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutControlGroupInventario.Size = New System.Drawing.Size(1002, 251)
        Me.layoutControlGroupInventario.Text = "Inventário"
        '
        'layoutControlItemtxtObservacao
        '
        Me.layoutControlItemtxtObservacao.Control = Me.txtObservacao
        Me.layoutControlItemtxtObservacao.CustomizationFormText = "txtObservacao"
        Me.layoutControlItemtxtObservacao.Location = New System.Drawing.Point(0, 162)
        Me.layoutControlItemtxtObservacao.Name = "layoutControlItemtxtObservacao"
        Me.layoutControlItemtxtObservacao.Size = New System.Drawing.Size(730, 60)
        Me.layoutControlItemtxtObservacao.Text = "txtObservacao"
        Me.layoutControlItemtxtObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtObservacao.TextToControlDistance = 0
        Me.layoutControlItemtxtObservacao.TextVisible = False
        '
        'layoutControlItemlblObservacao
        '
        Me.layoutControlItemlblObservacao.Control = Me.lblObservacao
        Me.layoutControlItemlblObservacao.CustomizationFormText = "lblObservacao"
        Me.layoutControlItemlblObservacao.Location = New System.Drawing.Point(0, 145)
        Me.layoutControlItemlblObservacao.Name = "layoutControlItemlblObservacao"
        Me.layoutControlItemlblObservacao.Size = New System.Drawing.Size(992, 17)
        Me.layoutControlItemlblObservacao.Text = "lblObservacao"
        Me.layoutControlItemlblObservacao.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblObservacao.TextToControlDistance = 0
        Me.layoutControlItemlblObservacao.TextVisible = False
        '
        'layoutControlItemtxtCodigoProduto
        '
        Me.layoutControlItemtxtCodigoProduto.Control = Me.txtCodigoProduto
        Me.layoutControlItemtxtCodigoProduto.CustomizationFormText = "txtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.Location = New System.Drawing.Point(0, 65)
        Me.layoutControlItemtxtCodigoProduto.MaxSize = New System.Drawing.Size(93, 40)
        Me.layoutControlItemtxtCodigoProduto.MinSize = New System.Drawing.Size(93, 40)
        Me.layoutControlItemtxtCodigoProduto.Name = "layoutControlItemtxtCodigoProduto"
        Me.layoutControlItemtxtCodigoProduto.Size = New System.Drawing.Size(93, 40)
        Me.layoutControlItemtxtCodigoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoProduto.Text = "Cód.(F2 - Con.)"
        Me.layoutControlItemtxtCodigoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtCodigoProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemtxtCodigoInventario
        '
        Me.layoutControlItemtxtCodigoInventario.Control = Me.txtCodigoInventario
        Me.layoutControlItemtxtCodigoInventario.CustomizationFormText = "txtCodigoInventario"
        Me.layoutControlItemtxtCodigoInventario.Location = New System.Drawing.Point(0, 17)
        Me.layoutControlItemtxtCodigoInventario.MaxSize = New System.Drawing.Size(84, 24)
        Me.layoutControlItemtxtCodigoInventario.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoInventario.Name = "layoutControlItemtxtCodigoInventario"
        Me.layoutControlItemtxtCodigoInventario.Size = New System.Drawing.Size(84, 24)
        Me.layoutControlItemtxtCodigoInventario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoInventario.Text = "txtCodigoInventario"
        Me.layoutControlItemtxtCodigoInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoInventario.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoInventario.TextVisible = False
        Me.layoutControlItemtxtCodigoInventario.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'layoutControlItemdtpDataContagem
        '
        Me.layoutControlItemdtpDataContagem.Control = Me.dtpDataContagem
        Me.layoutControlItemdtpDataContagem.CustomizationFormText = "dtpDataContagem"
        Me.layoutControlItemdtpDataContagem.Location = New System.Drawing.Point(84, 17)
        Me.layoutControlItemdtpDataContagem.MaxSize = New System.Drawing.Size(94, 24)
        Me.layoutControlItemdtpDataContagem.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemdtpDataContagem.Name = "layoutControlItemdtpDataContagem"
        Me.layoutControlItemdtpDataContagem.Size = New System.Drawing.Size(94, 48)
        Me.layoutControlItemdtpDataContagem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemdtpDataContagem.Text = "dtpDataContagem"
        Me.layoutControlItemdtpDataContagem.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemdtpDataContagem.TextToControlDistance = 0
        Me.layoutControlItemdtpDataContagem.TextVisible = False
        '
        'layoutControlItemtxtCodigoOperador
        '
        Me.layoutControlItemtxtCodigoOperador.Control = Me.txtCodigoOperador
        Me.layoutControlItemtxtCodigoOperador.CustomizationFormText = "txtCodigoOperador"
        Me.layoutControlItemtxtCodigoOperador.Location = New System.Drawing.Point(451, 0)
        Me.layoutControlItemtxtCodigoOperador.MaxSize = New System.Drawing.Size(123, 24)
        Me.layoutControlItemtxtCodigoOperador.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoOperador.Name = "layoutControlItemtxtCodigoOperador"
        Me.layoutControlItemtxtCodigoOperador.Size = New System.Drawing.Size(119, 65)
        Me.layoutControlItemtxtCodigoOperador.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoOperador.Text = "Cód. Op. (F2 - Cons.)"
        Me.layoutControlItemtxtCodigoOperador.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtCodigoOperador.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblNumeroInventario
        '
        Me.layoutControlItemlblNumeroInventario.Control = Me.lblNumeroInventario
        Me.layoutControlItemlblNumeroInventario.CustomizationFormText = "lblNumeroInventario"
        Me.layoutControlItemlblNumeroInventario.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemlblNumeroInventario.Name = "layoutControlItemlblNumeroInventario"
        Me.layoutControlItemlblNumeroInventario.Size = New System.Drawing.Size(84, 17)
        Me.layoutControlItemlblNumeroInventario.Text = "lblNumeroInventario"
        Me.layoutControlItemlblNumeroInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblNumeroInventario.TextToControlDistance = 0
        Me.layoutControlItemlblNumeroInventario.TextVisible = False
        '
        'layoutControlItemlblDataContagem
        '
        Me.layoutControlItemlblDataContagem.Control = Me.lblDataContagem
        Me.layoutControlItemlblDataContagem.CustomizationFormText = "lblDataContagem"
        Me.layoutControlItemlblDataContagem.Location = New System.Drawing.Point(84, 0)
        Me.layoutControlItemlblDataContagem.MaxSize = New System.Drawing.Size(94, 17)
        Me.layoutControlItemlblDataContagem.MinSize = New System.Drawing.Size(79, 17)
        Me.layoutControlItemlblDataContagem.Name = "layoutControlItemlblDataContagem"
        Me.layoutControlItemlblDataContagem.Size = New System.Drawing.Size(94, 17)
        Me.layoutControlItemlblDataContagem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblDataContagem.Text = "lblDataContagem"
        Me.layoutControlItemlblDataContagem.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblDataContagem.TextToControlDistance = 0
        Me.layoutControlItemlblDataContagem.TextVisible = False
        '
        'layoutControlItemlblFatorProduto
        '
        Me.layoutControlItemlblFatorProduto.Control = Me.lblFatorProduto
        Me.layoutControlItemlblFatorProduto.CustomizationFormText = "lblFatorProduto"
        Me.layoutControlItemlblFatorProduto.Location = New System.Drawing.Point(374, 65)
        Me.layoutControlItemlblFatorProduto.MaxSize = New System.Drawing.Size(64, 0)
        Me.layoutControlItemlblFatorProduto.MinSize = New System.Drawing.Size(64, 40)
        Me.layoutControlItemlblFatorProduto.Name = "layoutControlItemlblFatorProduto"
        Me.layoutControlItemlblFatorProduto.Size = New System.Drawing.Size(64, 40)
        Me.layoutControlItemlblFatorProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblFatorProduto.Text = "Fator"
        Me.layoutControlItemlblFatorProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblFatorProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblDescricaoProduto
        '
        Me.layoutControlItemlblDescricaoProduto.Control = Me.lblDescricaoProduto
        Me.layoutControlItemlblDescricaoProduto.CustomizationFormText = "lblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.Location = New System.Drawing.Point(93, 65)
        Me.layoutControlItemlblDescricaoProduto.MinSize = New System.Drawing.Size(4, 33)
        Me.layoutControlItemlblDescricaoProduto.Name = "layoutControlItemlblDescricaoProduto"
        Me.layoutControlItemlblDescricaoProduto.Size = New System.Drawing.Size(281, 40)
        Me.layoutControlItemlblDescricaoProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblDescricaoProduto.Text = "Descrição do Produto"
        Me.layoutControlItemlblDescricaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblDescricaoProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblQtdEstoqueAtualProduto
        '
        Me.layoutControlItemlblQtdEstoqueAtualProduto.Control = Me.lblQtdEstoqueAtualProduto
        Me.layoutControlItemlblQtdEstoqueAtualProduto.CustomizationFormText = "lblQtdEstoqueAtualProduto"
        Me.layoutControlItemlblQtdEstoqueAtualProduto.Location = New System.Drawing.Point(438, 65)
        Me.layoutControlItemlblQtdEstoqueAtualProduto.MaxSize = New System.Drawing.Size(104, 0)
        Me.layoutControlItemlblQtdEstoqueAtualProduto.MinSize = New System.Drawing.Size(104, 33)
        Me.layoutControlItemlblQtdEstoqueAtualProduto.Name = "layoutControlItemlblQtdEstoqueAtualProduto"
        Me.layoutControlItemlblQtdEstoqueAtualProduto.Size = New System.Drawing.Size(104, 40)
        Me.layoutControlItemlblQtdEstoqueAtualProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblQtdEstoqueAtualProduto.Text = "Estoque U.Venda"
        Me.layoutControlItemlblQtdEstoqueAtualProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblQtdEstoqueAtualProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblUnidadeProduto
        '
        Me.layoutControlItemlblUnidadeProduto.Control = Me.lblUndCompra
        Me.layoutControlItemlblUnidadeProduto.CustomizationFormText = "lblUnidadeProduto"
        Me.layoutControlItemlblUnidadeProduto.Location = New System.Drawing.Point(646, 65)
        Me.layoutControlItemlblUnidadeProduto.MaxSize = New System.Drawing.Size(54, 40)
        Me.layoutControlItemlblUnidadeProduto.MinSize = New System.Drawing.Size(54, 40)
        Me.layoutControlItemlblUnidadeProduto.Name = "layoutControlItemlblUnidadeProduto"
        Me.layoutControlItemlblUnidadeProduto.Size = New System.Drawing.Size(54, 40)
        Me.layoutControlItemlblUnidadeProduto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblUnidadeProduto.Text = "Und"
        Me.layoutControlItemlblUnidadeProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblUnidadeProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemtxtDescricaoSetorEstoque
        '
        Me.layoutControlItemtxtDescricaoSetorEstoque.Control = Me.txtDescricaoSetorEstoque
        Me.layoutControlItemtxtDescricaoSetorEstoque.CustomizationFormText = "txtDescricaoSetorEstoque"
        Me.layoutControlItemtxtDescricaoSetorEstoque.Location = New System.Drawing.Point(178, 0)
        Me.layoutControlItemtxtDescricaoSetorEstoque.Name = "layoutControlItemtxtDescricaoSetorEstoque"
        Me.layoutControlItemtxtDescricaoSetorEstoque.Size = New System.Drawing.Size(235, 40)
        Me.layoutControlItemtxtDescricaoSetorEstoque.Text = "Setor Estoque(F2 - Consulta, Del - Limpa)"
        Me.layoutControlItemtxtDescricaoSetorEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtDescricaoSetorEstoque.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblNumeroCadastroInventario
        '
        Me.layoutControlItemlblNumeroCadastroInventario.Control = Me.lblNumeroCadastroInventario
        Me.layoutControlItemlblNumeroCadastroInventario.CustomizationFormText = "lblNumeroCadastroInventario"
        Me.layoutControlItemlblNumeroCadastroInventario.Location = New System.Drawing.Point(0, 41)
        Me.layoutControlItemlblNumeroCadastroInventario.MaxSize = New System.Drawing.Size(84, 24)
        Me.layoutControlItemlblNumeroCadastroInventario.MinSize = New System.Drawing.Size(84, 24)
        Me.layoutControlItemlblNumeroCadastroInventario.Name = "layoutControlItemlblNumeroCadastroInventario"
        Me.layoutControlItemlblNumeroCadastroInventario.Size = New System.Drawing.Size(84, 24)
        Me.layoutControlItemlblNumeroCadastroInventario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblNumeroCadastroInventario.Text = "lblNumeroCadastroInventario"
        Me.layoutControlItemlblNumeroCadastroInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemlblNumeroCadastroInventario.TextToControlDistance = 0
        Me.layoutControlItemlblNumeroCadastroInventario.TextVisible = False
        '
        'layoutControlItembtnPesquisaEstoque
        '
        Me.layoutControlItembtnPesquisaEstoque.Control = Me.btnPesquisaEstoque
        Me.layoutControlItembtnPesquisaEstoque.CustomizationFormText = "btnPesquisaEstoque"
        Me.layoutControlItembtnPesquisaEstoque.Location = New System.Drawing.Point(413, 0)
        Me.layoutControlItembtnPesquisaEstoque.MaxSize = New System.Drawing.Size(38, 42)
        Me.layoutControlItembtnPesquisaEstoque.MinSize = New System.Drawing.Size(38, 42)
        Me.layoutControlItembtnPesquisaEstoque.Name = "layoutControlItembtnPesquisaEstoque"
        Me.layoutControlItembtnPesquisaEstoque.Size = New System.Drawing.Size(38, 65)
        Me.layoutControlItembtnPesquisaEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnPesquisaEstoque.Text = " "
        Me.layoutControlItembtnPesquisaEstoque.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnPesquisaEstoque.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemlblOperadorInventario
        '
        Me.layoutControlItemlblOperadorInventario.Control = Me.lblNomeOperadorInventario
        Me.layoutControlItemlblOperadorInventario.CustomizationFormText = "lblOperadorInventario"
        Me.layoutControlItemlblOperadorInventario.Location = New System.Drawing.Point(608, 0)
        Me.layoutControlItemlblOperadorInventario.MaxSize = New System.Drawing.Size(0, 41)
        Me.layoutControlItemlblOperadorInventario.MinSize = New System.Drawing.Size(4, 33)
        Me.layoutControlItemlblOperadorInventario.Name = "layoutControlItemlblOperadorInventario"
        Me.layoutControlItemlblOperadorInventario.Size = New System.Drawing.Size(384, 65)
        Me.layoutControlItemlblOperadorInventario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemlblOperadorInventario.Text = "Nome Operador"
        Me.layoutControlItemlblOperadorInventario.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemlblOperadorInventario.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemtxtCodigoSetorEstoque
        '
        Me.layoutControlItemtxtCodigoSetorEstoque.Control = Me.txtCodigoSetorEstoque
        Me.layoutControlItemtxtCodigoSetorEstoque.CustomizationFormText = "txtCodigoSetorEstoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.Location = New System.Drawing.Point(178, 40)
        Me.layoutControlItemtxtCodigoSetorEstoque.MinSize = New System.Drawing.Size(54, 24)
        Me.layoutControlItemtxtCodigoSetorEstoque.Name = "layoutControlItemtxtCodigoSetorEstoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.Size = New System.Drawing.Size(235, 25)
        Me.layoutControlItemtxtCodigoSetorEstoque.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtCodigoSetorEstoque.Text = "txtCodigoSetorEstoque"
        Me.layoutControlItemtxtCodigoSetorEstoque.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemtxtCodigoSetorEstoque.TextToControlDistance = 0
        Me.layoutControlItemtxtCodigoSetorEstoque.TextVisible = False
        Me.layoutControlItemtxtCodigoSetorEstoque.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.btnPesquisaUsuario
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(570, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(38, 42)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(38, 42)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(38, 65)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = " "
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(231, 13)
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.rGroupSeparaInventário
        Me.LayoutControlItem2.CustomizationFormText = "Listas do Inventário"
        Me.LayoutControlItem2.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.LayoutControlItem2.Location = New System.Drawing.Point(730, 162)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(262, 60)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(262, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(262, 60)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Listas do Inventário"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(231, 13)
        '
        'lcitxtObservacaoProduto
        '
        Me.lcitxtObservacaoProduto.Control = Me.txtObservacaoProduto
        Me.lcitxtObservacaoProduto.CustomizationFormText = "Observação Produto"
        Me.lcitxtObservacaoProduto.Location = New System.Drawing.Point(0, 105)
        Me.lcitxtObservacaoProduto.Name = "lcitxtObservacaoProduto"
        Me.lcitxtObservacaoProduto.Size = New System.Drawing.Size(948, 40)
        Me.lcitxtObservacaoProduto.Text = "Observação Produto"
        Me.lcitxtObservacaoProduto.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtObservacaoProduto.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItembtnAdicionarProdutoInventario
        '
        Me.layoutControlItembtnAdicionarProdutoInventario.Control = Me.btnAdicionarProdutoInventario
        Me.layoutControlItembtnAdicionarProdutoInventario.CustomizationFormText = "btnAdicionarProdutoInventario"
        Me.layoutControlItembtnAdicionarProdutoInventario.Location = New System.Drawing.Point(948, 105)
        Me.layoutControlItembtnAdicionarProdutoInventario.MaxSize = New System.Drawing.Size(44, 42)
        Me.layoutControlItembtnAdicionarProdutoInventario.MinSize = New System.Drawing.Size(44, 39)
        Me.layoutControlItembtnAdicionarProdutoInventario.Name = "layoutControlItembtnAdicionarProdutoInventario"
        Me.layoutControlItembtnAdicionarProdutoInventario.Size = New System.Drawing.Size(44, 40)
        Me.layoutControlItembtnAdicionarProdutoInventario.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItembtnAdicionarProdutoInventario.Text = " "
        Me.layoutControlItembtnAdicionarProdutoInventario.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItembtnAdicionarProdutoInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItembtnAdicionarProdutoInventario.TextToControlDistance = 0
        Me.layoutControlItembtnAdicionarProdutoInventario.TextVisible = False
        '
        'layoutControlItemtxtQuantidadeEstoqueContada
        '
        Me.layoutControlItemtxtQuantidadeEstoqueContada.Control = Me.txtQtdCompra
        Me.layoutControlItemtxtQuantidadeEstoqueContada.CustomizationFormText = "txtQuantidadeEstoqueContada"
        Me.layoutControlItemtxtQuantidadeEstoqueContada.Location = New System.Drawing.Point(542, 65)
        Me.layoutControlItemtxtQuantidadeEstoqueContada.MaxSize = New System.Drawing.Size(104, 40)
        Me.layoutControlItemtxtQuantidadeEstoqueContada.MinSize = New System.Drawing.Size(104, 40)
        Me.layoutControlItemtxtQuantidadeEstoqueContada.Name = "layoutControlItemtxtQuantidadeEstoqueContada"
        Me.layoutControlItemtxtQuantidadeEstoqueContada.Size = New System.Drawing.Size(104, 40)
        Me.layoutControlItemtxtQuantidadeEstoqueContada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutControlItemtxtQuantidadeEstoqueContada.Text = "Qtd Compra"
        Me.layoutControlItemtxtQuantidadeEstoqueContada.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtQuantidadeEstoqueContada.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtQtdVenda
        Me.LayoutControlItem3.CustomizationFormText = "Qtd Venda"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(700, 65)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Qtd Venda"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblUndVenda
        Me.LayoutControlItem4.CustomizationFormText = "Und"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(804, 65)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Und"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(231, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblTotal
        Me.LayoutControlItem5.CustomizationFormText = "Total"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(858, 65)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Total"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(231, 13)
        '
        'layoutControlItemgrdControlInventario
        '
        Me.layoutControlItemgrdControlInventario.Control = Me.grdControlInventario
        Me.layoutControlItemgrdControlInventario.CustomizationFormText = "layoutControlItemgrdControlInventario"
        Me.layoutControlItemgrdControlInventario.Location = New System.Drawing.Point(0, 251)
        Me.layoutControlItemgrdControlInventario.Name = "layoutControlItemgrdControlInventario"
        Me.layoutControlItemgrdControlInventario.Size = New System.Drawing.Size(1002, 308)
        Me.layoutControlItemgrdControlInventario.Text = "layoutControlItemgrdControlInventario"
        Me.layoutControlItemgrdControlInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlInventario.TextToControlDistance = 0
        Me.layoutControlItemgrdControlInventario.TextVisible = False
        '
        'abaInventarioPendentes
        '
        Me.abaInventarioPendentes.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventarioPendentes.Appearance.Header.Options.UseFont = True
        Me.abaInventarioPendentes.Controls.Add(Me.layoutControlGridInventariosProdutosInventarios)
        Me.abaInventarioPendentes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventarioPendentes.Image = CType(resources.GetObject("abaInventarioPendentes.Image"), System.Drawing.Image)
        Me.abaInventarioPendentes.Name = "abaInventarioPendentes"
        Me.abaInventarioPendentes.Size = New System.Drawing.Size(1002, 559)
        Me.abaInventarioPendentes.Text = "Inventário Pendentes"
        '
        'layoutControlGridInventariosProdutosInventarios
        '
        Me.layoutControlGridInventariosProdutosInventarios.Controls.Add(Me.grdControlProdutosInventarioSelecionado)
        Me.layoutControlGridInventariosProdutosInventarios.Controls.Add(Me.grdControlListaInventarioPendentes)
        Me.layoutControlGridInventariosProdutosInventarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControlGridInventariosProdutosInventarios.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGridInventariosProdutosInventarios.Name = "layoutControlGridInventariosProdutosInventarios"
        Me.layoutControlGridInventariosProdutosInventarios.Root = Me.LayoutControlGroup2
        Me.layoutControlGridInventariosProdutosInventarios.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGridInventariosProdutosInventarios.TabIndex = 47
        Me.layoutControlGridInventariosProdutosInventarios.Text = "LayoutControl2"
        '
        'grdControlProdutosInventarioSelecionado
        '
        Me.grdControlProdutosInventarioSelecionado.Location = New System.Drawing.Point(5, 319)
        Me.grdControlProdutosInventarioSelecionado.MainView = Me.grdViewProdutosInventarioSelecionado
        Me.grdControlProdutosInventarioSelecionado.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosInventarioSelecionado.Name = "grdControlProdutosInventarioSelecionado"
        Me.grdControlProdutosInventarioSelecionado.Size = New System.Drawing.Size(992, 235)
        Me.grdControlProdutosInventarioSelecionado.TabIndex = 18
        Me.grdControlProdutosInventarioSelecionado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosInventarioSelecionado})
        '
        'grdViewProdutosInventarioSelecionado
        '
        Me.grdViewProdutosInventarioSelecionado.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosInventarioSelecionado.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutosInventarioSelecionado.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosInventarioSelecionado.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosInventarioSelecionado.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosInventarioSelecionado.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosInventarioSelecionado.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosInventarioSelecionado.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutosInventarioSelecionado.GridControl = Me.grdControlProdutosInventarioSelecionado
        Me.grdViewProdutosInventarioSelecionado.Name = "grdViewProdutosInventarioSelecionado"
        Me.grdViewProdutosInventarioSelecionado.OptionsView.ShowGroupPanel = False
        '
        'grdControlListaInventarioPendentes
        '
        Me.grdControlListaInventarioPendentes.Location = New System.Drawing.Point(5, 24)
        Me.grdControlListaInventarioPendentes.MainView = Me.grdViewListaInventarioPendentes
        Me.grdControlListaInventarioPendentes.MenuManager = Me.RibbonControl1
        Me.grdControlListaInventarioPendentes.Name = "grdControlListaInventarioPendentes"
        Me.grdControlListaInventarioPendentes.Size = New System.Drawing.Size(992, 266)
        Me.grdControlListaInventarioPendentes.TabIndex = 17
        Me.grdControlListaInventarioPendentes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewListaInventarioPendentes})
        '
        'grdViewListaInventarioPendentes
        '
        Me.grdViewListaInventarioPendentes.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewListaInventarioPendentes.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewListaInventarioPendentes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewListaInventarioPendentes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewListaInventarioPendentes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewListaInventarioPendentes.Appearance.Row.Options.UseFont = True
        Me.grdViewListaInventarioPendentes.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewListaInventarioPendentes.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewListaInventarioPendentes.GridControl = Me.grdControlListaInventarioPendentes
        Me.grdViewListaInventarioPendentes.Name = "grdViewListaInventarioPendentes"
        Me.grdViewListaInventarioPendentes.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupInventariosPendentes, Me.layoutControlGroupListaProdutosInventariosSelecionados})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'layoutControlGroupInventariosPendentes
        '
        Me.layoutControlGroupInventariosPendentes.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupInventariosPendentes.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupInventariosPendentes.CustomizationFormText = "Inventários Pendentes"
        Me.layoutControlGroupInventariosPendentes.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlListaInventarioPendentes})
        Me.layoutControlGroupInventariosPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupInventariosPendentes.Name = "layoutControlGroupInventariosPendentes"
        Me.layoutControlGroupInventariosPendentes.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupInventariosPendentes.Size = New System.Drawing.Size(1002, 295)
        Me.layoutControlGroupInventariosPendentes.Text = "Inventários Pendentes"
        '
        'layoutControlItemgrdControlListaInventarioPendentes
        '
        Me.layoutControlItemgrdControlListaInventarioPendentes.Control = Me.grdControlListaInventarioPendentes
        Me.layoutControlItemgrdControlListaInventarioPendentes.CustomizationFormText = "layoutControlItemgrdControlListaInventarioPendentes"
        Me.layoutControlItemgrdControlListaInventarioPendentes.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlListaInventarioPendentes.Name = "layoutControlItemgrdControlListaInventarioPendentes"
        Me.layoutControlItemgrdControlListaInventarioPendentes.Size = New System.Drawing.Size(996, 270)
        Me.layoutControlItemgrdControlListaInventarioPendentes.Text = "layoutControlItemgrdControlListaInventarioPendentes"
        Me.layoutControlItemgrdControlListaInventarioPendentes.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlListaInventarioPendentes.TextToControlDistance = 0
        Me.layoutControlItemgrdControlListaInventarioPendentes.TextVisible = False
        '
        'layoutControlGroupListaProdutosInventariosSelecionados
        '
        Me.layoutControlGroupListaProdutosInventariosSelecionados.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupListaProdutosInventariosSelecionados.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupListaProdutosInventariosSelecionados.CustomizationFormText = "Lista de produtos do inventário Selecionado"
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlProdutosInventarioSelecionado})
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Location = New System.Drawing.Point(0, 295)
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Name = "layoutControlGroupListaProdutosInventariosSelecionados"
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Size = New System.Drawing.Size(1002, 264)
        Me.layoutControlGroupListaProdutosInventariosSelecionados.Text = "Lista de produtos do inventário Selecionado"
        '
        'layoutControlItemgrdControlProdutosInventarioSelecionado
        '
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.Control = Me.grdControlProdutosInventarioSelecionado
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.CustomizationFormText = "layoutControlItemgrdControlProdutosInventarioSelecionado"
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.Name = "layoutControlItemgrdControlProdutosInventarioSelecionado"
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.Size = New System.Drawing.Size(996, 239)
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.Text = "layoutControlItemgrdControlProdutosInventarioSelecionado"
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.TextToControlDistance = 0
        Me.layoutControlItemgrdControlProdutosInventarioSelecionado.TextVisible = False
        '
        'abaInventarioFavorito
        '
        Me.abaInventarioFavorito.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventarioFavorito.Appearance.Header.Options.UseFont = True
        Me.abaInventarioFavorito.Controls.Add(Me.LayoutControl3)
        Me.abaInventarioFavorito.Image = CType(resources.GetObject("abaInventarioFavorito.Image"), System.Drawing.Image)
        Me.abaInventarioFavorito.Name = "abaInventarioFavorito"
        Me.abaInventarioFavorito.Size = New System.Drawing.Size(1002, 559)
        Me.abaInventarioFavorito.Text = "Favoritos"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.txtNomeFavoritos)
        Me.LayoutControl3.Controls.Add(Me.btnGravarFavoritos)
        Me.LayoutControl3.Controls.Add(Me.grdControlProdutosFavoritos)
        Me.LayoutControl3.Controls.Add(Me.grdControlFavoritos)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(598, 320, 250, 350)
        Me.LayoutControl3.Root = Me.lcgInventarioFavoritos
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'txtNomeFavoritos
        '
        Me.txtNomeFavoritos.Location = New System.Drawing.Point(5, 40)
        Me.txtNomeFavoritos.MenuManager = Me.RibbonControl1
        Me.txtNomeFavoritos.Name = "txtNomeFavoritos"
        Me.txtNomeFavoritos.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNomeFavoritos.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtNomeFavoritos.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeFavoritos.Size = New System.Drawing.Size(956, 20)
        Me.txtNomeFavoritos.StyleController = Me.LayoutControl3
        Me.txtNomeFavoritos.TabIndex = 9
        '
        'btnGravarFavoritos
        '
        Me.btnGravarFavoritos.Image = CType(resources.GetObject("btnGravarFavoritos.Image"), System.Drawing.Image)
        Me.btnGravarFavoritos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarFavoritos.Location = New System.Drawing.Point(965, 40)
        Me.btnGravarFavoritos.Name = "btnGravarFavoritos"
        Me.btnGravarFavoritos.Size = New System.Drawing.Size(32, 22)
        Me.btnGravarFavoritos.StyleController = Me.LayoutControl3
        Me.btnGravarFavoritos.TabIndex = 8
        '
        'grdControlProdutosFavoritos
        '
        Me.grdControlProdutosFavoritos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlProdutosFavoritos.Location = New System.Drawing.Point(5, 306)
        Me.grdControlProdutosFavoritos.MainView = Me.grdViewProdutosFavoritos
        Me.grdControlProdutosFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosFavoritos.Name = "grdControlProdutosFavoritos"
        Me.grdControlProdutosFavoritos.Size = New System.Drawing.Size(992, 248)
        Me.grdControlProdutosFavoritos.TabIndex = 7
        Me.grdControlProdutosFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutosFavoritos})
        '
        'grdViewProdutosFavoritos
        '
        Me.grdViewProdutosFavoritos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosFavoritos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutosFavoritos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutosFavoritos.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutosFavoritos.GridControl = Me.grdControlProdutosFavoritos
        Me.grdViewProdutosFavoritos.Name = "grdViewProdutosFavoritos"
        '
        'grdControlFavoritos
        '
        Me.grdControlFavoritos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlFavoritos.Location = New System.Drawing.Point(5, 66)
        Me.grdControlFavoritos.MainView = Me.grdViewFavoritos
        Me.grdControlFavoritos.MenuManager = Me.RibbonControl1
        Me.grdControlFavoritos.Name = "grdControlFavoritos"
        Me.grdControlFavoritos.Size = New System.Drawing.Size(992, 236)
        Me.grdControlFavoritos.TabIndex = 6
        Me.grdControlFavoritos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewFavoritos})
        '
        'grdViewFavoritos
        '
        Me.grdViewFavoritos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewFavoritos.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewFavoritos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewFavoritos.Appearance.Row.Options.UseFont = True
        Me.grdViewFavoritos.GridControl = Me.grdControlFavoritos
        Me.grdViewFavoritos.Name = "grdViewFavoritos"
        '
        'lcgInventarioFavoritos
        '
        Me.lcgInventarioFavoritos.CustomizationFormText = "lcgInventarioFavoritos"
        Me.lcgInventarioFavoritos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgInventarioFavoritos.GroupBordersVisible = False
        Me.lcgInventarioFavoritos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupFavoritos})
        Me.lcgInventarioFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.lcgInventarioFavoritos.Name = "lcgInventarioFavoritos"
        Me.lcgInventarioFavoritos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgInventarioFavoritos.Size = New System.Drawing.Size(1002, 559)
        Me.lcgInventarioFavoritos.Text = "lcgInventarioFavoritos"
        Me.lcgInventarioFavoritos.TextVisible = False
        '
        'layoutControlGroupFavoritos
        '
        Me.layoutControlGroupFavoritos.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlGroupFavoritos.AppearanceGroup.Options.UseFont = True
        Me.layoutControlGroupFavoritos.CustomizationFormText = "Favoritos"
        Me.layoutControlGroupFavoritos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemFavoritosInventario, Me.layoutControlItemProdutosFavoritos, Me.LayoutControlItembtnGravarFavoritos, Me.layoutControlItemtxtNomeFavoritos})
        Me.layoutControlGroupFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupFavoritos.Name = "layoutControlGroupFavoritos"
        Me.layoutControlGroupFavoritos.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupFavoritos.Size = New System.Drawing.Size(1002, 559)
        Me.layoutControlGroupFavoritos.Text = "Favoritos"
        '
        'layoutControlItemFavoritosInventario
        '
        Me.layoutControlItemFavoritosInventario.Control = Me.grdControlFavoritos
        Me.layoutControlItemFavoritosInventario.CustomizationFormText = "layoutControlItemFavoritosInventario"
        Me.layoutControlItemFavoritosInventario.Location = New System.Drawing.Point(0, 42)
        Me.layoutControlItemFavoritosInventario.Name = "layoutControlItemFavoritosInventario"
        Me.layoutControlItemFavoritosInventario.Size = New System.Drawing.Size(996, 240)
        Me.layoutControlItemFavoritosInventario.Text = "layoutControlItemFavoritosInventario"
        Me.layoutControlItemFavoritosInventario.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemFavoritosInventario.TextToControlDistance = 0
        Me.layoutControlItemFavoritosInventario.TextVisible = False
        '
        'layoutControlItemProdutosFavoritos
        '
        Me.layoutControlItemProdutosFavoritos.Control = Me.grdControlProdutosFavoritos
        Me.layoutControlItemProdutosFavoritos.CustomizationFormText = "layoutControlItemProdutosFavoritos"
        Me.layoutControlItemProdutosFavoritos.Location = New System.Drawing.Point(0, 282)
        Me.layoutControlItemProdutosFavoritos.Name = "layoutControlItemProdutosFavoritos"
        Me.layoutControlItemProdutosFavoritos.Size = New System.Drawing.Size(996, 252)
        Me.layoutControlItemProdutosFavoritos.Text = "layoutControlItemProdutosFavoritos"
        Me.layoutControlItemProdutosFavoritos.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemProdutosFavoritos.TextToControlDistance = 0
        Me.layoutControlItemProdutosFavoritos.TextVisible = False
        '
        'LayoutControlItembtnGravarFavoritos
        '
        Me.LayoutControlItembtnGravarFavoritos.Control = Me.btnGravarFavoritos
        Me.LayoutControlItembtnGravarFavoritos.CustomizationFormText = " "
        Me.LayoutControlItembtnGravarFavoritos.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItembtnGravarFavoritos.Location = New System.Drawing.Point(960, 0)
        Me.LayoutControlItembtnGravarFavoritos.MaxSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItembtnGravarFavoritos.MinSize = New System.Drawing.Size(36, 42)
        Me.LayoutControlItembtnGravarFavoritos.Name = "LayoutControlItembtnGravarFavoritos"
        Me.LayoutControlItembtnGravarFavoritos.Size = New System.Drawing.Size(36, 42)
        Me.LayoutControlItembtnGravarFavoritos.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItembtnGravarFavoritos.Text = " "
        Me.LayoutControlItembtnGravarFavoritos.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItembtnGravarFavoritos.TextSize = New System.Drawing.Size(88, 13)
        '
        'layoutControlItemtxtNomeFavoritos
        '
        Me.layoutControlItemtxtNomeFavoritos.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemtxtNomeFavoritos.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemtxtNomeFavoritos.Control = Me.txtNomeFavoritos
        Me.layoutControlItemtxtNomeFavoritos.CustomizationFormText = "Nome Favoritos"
        Me.layoutControlItemtxtNomeFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemtxtNomeFavoritos.Name = "layoutControlItemtxtNomeFavoritos"
        Me.layoutControlItemtxtNomeFavoritos.Size = New System.Drawing.Size(960, 42)
        Me.layoutControlItemtxtNomeFavoritos.Text = "Titulo Favoritos"
        Me.layoutControlItemtxtNomeFavoritos.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemtxtNomeFavoritos.TextSize = New System.Drawing.Size(88, 13)
        '
        'abaInventariosRealizados
        '
        Me.abaInventariosRealizados.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventariosRealizados.Appearance.Header.Options.UseFont = True
        Me.abaInventariosRealizados.Controls.Add(Me.LayoutControl2)
        Me.abaInventariosRealizados.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abaInventariosRealizados.Image = CType(resources.GetObject("abaInventariosRealizados.Image"), System.Drawing.Image)
        Me.abaInventariosRealizados.Name = "abaInventariosRealizados"
        Me.abaInventariosRealizados.Size = New System.Drawing.Size(1002, 559)
        Me.abaInventariosRealizados.Text = "Inventários Realizados"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutosInventarioRealizados)
        Me.LayoutControl2.Controls.Add(Me.grdControlInventarioRealizados)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup1
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutosInventarioRealizados
        '
        Me.grdControlProdutosInventarioRealizados.Location = New System.Drawing.Point(2, 300)
        Me.grdControlProdutosInventarioRealizados.MainView = Me.grdViewProdutoInventarioRealizados
        Me.grdControlProdutosInventarioRealizados.MenuManager = Me.RibbonControl1
        Me.grdControlProdutosInventarioRealizados.Name = "grdControlProdutosInventarioRealizados"
        Me.grdControlProdutosInventarioRealizados.Size = New System.Drawing.Size(998, 257)
        Me.grdControlProdutosInventarioRealizados.TabIndex = 4
        Me.grdControlProdutosInventarioRealizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoInventarioRealizados})
        '
        'grdViewProdutoInventarioRealizados
        '
        Me.grdViewProdutoInventarioRealizados.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoInventarioRealizados.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewProdutoInventarioRealizados.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoInventarioRealizados.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewProdutoInventarioRealizados.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoInventarioRealizados.Appearance.Row.Options.UseFont = True
        Me.grdViewProdutoInventarioRealizados.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewProdutoInventarioRealizados.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewProdutoInventarioRealizados.GridControl = Me.grdControlProdutosInventarioRealizados
        Me.grdViewProdutoInventarioRealizados.Name = "grdViewProdutoInventarioRealizados"
        '
        'grdControlInventarioRealizados
        '
        Me.grdControlInventarioRealizados.Location = New System.Drawing.Point(2, 18)
        Me.grdControlInventarioRealizados.MainView = Me.grdViewInventarioRealizados
        Me.grdControlInventarioRealizados.MenuManager = Me.RibbonControl1
        Me.grdControlInventarioRealizados.Name = "grdControlInventarioRealizados"
        Me.grdControlInventarioRealizados.Size = New System.Drawing.Size(998, 262)
        Me.grdControlInventarioRealizados.TabIndex = 0
        Me.grdControlInventarioRealizados.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewInventarioRealizados})
        '
        'grdViewInventarioRealizados
        '
        Me.grdViewInventarioRealizados.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarioRealizados.Appearance.FooterPanel.Options.UseFont = True
        Me.grdViewInventarioRealizados.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarioRealizados.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewInventarioRealizados.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarioRealizados.Appearance.Row.Options.UseFont = True
        Me.grdViewInventarioRealizados.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewInventarioRealizados.Appearance.ViewCaption.Options.UseFont = True
        Me.grdViewInventarioRealizados.GridControl = Me.grdControlInventarioRealizados
        Me.grdViewInventarioRealizados.Name = "grdViewInventarioRealizados"
        Me.grdViewInventarioRealizados.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemgrdControlInventarioRealizados, Me.layoutControlItemgrdControlProdutosInventarioRealizado})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layoutControlItemgrdControlInventarioRealizados
        '
        Me.layoutControlItemgrdControlInventarioRealizados.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemgrdControlInventarioRealizados.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemgrdControlInventarioRealizados.Control = Me.grdControlInventarioRealizados
        Me.layoutControlItemgrdControlInventarioRealizados.CustomizationFormText = "Invenrtários Realizados"
        Me.layoutControlItemgrdControlInventarioRealizados.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemgrdControlInventarioRealizados.Name = "layoutControlItemgrdControlInventarioRealizados"
        Me.layoutControlItemgrdControlInventarioRealizados.Size = New System.Drawing.Size(1002, 282)
        Me.layoutControlItemgrdControlInventarioRealizados.Text = "Invenrtários Realizados"
        Me.layoutControlItemgrdControlInventarioRealizados.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemgrdControlInventarioRealizados.TextSize = New System.Drawing.Size(178, 13)
        '
        'layoutControlItemgrdControlProdutosInventarioRealizado
        '
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.AppearanceItemCaption.Options.UseFont = True
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.Control = Me.grdControlProdutosInventarioRealizados
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.CustomizationFormText = "Produtos Inventario Realizados"
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.Location = New System.Drawing.Point(0, 282)
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.Name = "layoutControlItemgrdControlProdutosInventarioRealizado"
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.Size = New System.Drawing.Size(1002, 277)
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.Text = "Produtos Inventario Realizados"
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.TextLocation = DevExpress.Utils.Locations.Top
        Me.layoutControlItemgrdControlProdutosInventarioRealizado.TextSize = New System.Drawing.Size(178, 13)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_inventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.tabControlInventario)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 768)
        Me.Name = "frm_inventario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventário"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabControlInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControlInventario.ResumeLayout(False)
        Me.abaInventario.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtQtdVenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacaoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rGroupSeparaInventário.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoInventario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataContagem.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataContagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQtdCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoOperador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSetorEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupAbaInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemdtpDataContagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoOperador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblNumeroInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDataContagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblFatorProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblDescricaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblQtdEstoqueAtualProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblUnidadeProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtDescricaoSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblNumeroCadastroInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnPesquisaEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemlblOperadorInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtCodigoSetorEstoque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtObservacaoProduto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItembtnAdicionarProdutoInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtQuantidadeEstoqueContada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlInventario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaInventarioPendentes.ResumeLayout(False)
        CType(Me.layoutControlGridInventariosProdutosInventarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControlGridInventariosProdutosInventarios.ResumeLayout(False)
        CType(Me.grdControlProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlListaInventarioPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewListaInventarioPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupInventariosPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlListaInventarioPendentes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupListaProdutosInventariosSelecionados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosInventarioSelecionado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaInventarioFavorito.ResumeLayout(False)
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtNomeFavoritos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgInventarioFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemFavoritosInventario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemProdutosFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItembtnGravarFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemtxtNomeFavoritos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.abaInventariosRealizados.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.grdControlProdutosInventarioRealizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutoInventarioRealizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlInventarioRealizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewInventarioRealizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlInventarioRealizados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemgrdControlProdutosInventarioRealizado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
