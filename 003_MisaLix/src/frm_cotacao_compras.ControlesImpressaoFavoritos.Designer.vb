Partial Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnImprimiAnalizeProdutosCotacaoPendentes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAtualizaAnalizeProdutosCotacaoPendente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimiAnalizeProdutosCotacaoFinalizada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAtualizaAnalizeProdutosCotacaoFinalizada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimirPedidosPendentes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImprimirPedidosPendentes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnExpandir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimirCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImprimirCotacaoPendente As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupEmail As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImportarPlanilha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupImportarArquivos As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents aba_favorito As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlFavoritosFornecedores As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritosFornecedores As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlFavoritosProdutos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritosProdutos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravarTituloFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimirPedidosFornecedor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem23 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents aba_FinalizaPedido As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grpCotacoesAutorizadas As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlCotacoesAutorizadas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCotacoesAutorizadas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtObservacaoSolicitacaoCotacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents aba_PedidosRealizados As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlProdutosPedidosRealizados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosPedidosRealizados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlPedidosRealizados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPedidosRealizados As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlCotacoesRealizados As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCotacoesRealizados As DevExpress.XtraGrid.Views.Grid.GridView
End Class
