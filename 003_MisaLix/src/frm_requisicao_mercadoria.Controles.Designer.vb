Partial Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents rbcontrolRequisicaoMercadoria As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFinalizaRequisicao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rbpOperacao As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rbStatusRequisicaoMercadoria As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents bsiGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TabControlRequisicaoMercadoria As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents aba_requisicao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents aba_requisicaopendentes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlProdutosRequisicoesSelecionada As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosRequisicoesSelecionada As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDescricaoEstoqueEntrada As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dtpDataRequisicao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtQtdCompra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescricaoEstoqueSaida As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipoOperacao As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents aba_solicitacoes_pendentes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlProdutosSolicitacoesPendentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosSolicitacoesPendentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSolicitacoesPendentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSolicitacoesPendentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnAtualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlRequisicoesMercadoriaPendentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRequisicoesMercadoriaPendentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblNumeroRequisicao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciNumeroRequisicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataRequisicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSetorRequisicao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSetorEsqueSaida As DevExpress.XtraLayout.LayoutControlItem
End Class
