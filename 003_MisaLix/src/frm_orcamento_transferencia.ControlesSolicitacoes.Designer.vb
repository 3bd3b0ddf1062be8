Partial Class frm_orcamento_transferencia
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents grdViewOrcamentoPendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluirLancamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoExcluirLancamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoEstoqueOrcamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents abaSolicitacoes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutosSolicitacaoPendente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosSolicitacaoPendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSolicitacoesPendentes As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSolicitacoesPendentes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimeSolicitacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoImprimeSolicitacao As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCarregarProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoCarregarProdutos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFinalizarOrcamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFinalizarOrcamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimeFinalizados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoLancamentoFinalizado As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
