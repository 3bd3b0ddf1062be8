Partial Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnAnalisePorFornecedor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmailEnvio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoEmail As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVerificarPreenchimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tabCotacaoFornecedores As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlFornecedoresCotacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedoresCotacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnFinalizarCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFinaliza As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirListagem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoImpressaoLancamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tabCotacaoSeparacaoEmpresas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutosSeparacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosSeparacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFornecedoresSeparacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedoresSeparacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNovaCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlSolicitacoesProduto As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSolicitacoesProduto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFavoritoTitulo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritoTitulo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlFavoritoFornecedor As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritoFornecedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlFavoritoProduto As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritoProduto As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSalvaFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFavoritoQtdPadrao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabCotacaoFinalizadas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlResultado As DevExpress.XtraGrid.GridControl
End Class
