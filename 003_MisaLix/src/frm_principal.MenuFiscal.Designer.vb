Partial Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents BarButtonItem64 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem33 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnRegimeTributario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem98 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btncfop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNcm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNaturezaOperacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIssFederalMunicipal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIssMunicipal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup25 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnComprasSolicitacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup26 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnComprasCotacao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComprasCalendario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup27 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup28 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEntradaNotaFiscal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnBarItemFeriados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup29 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup30 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup31 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup32 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup33 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup34 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnComprasGestorNfe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents categoriaFinanceiro As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnFinanceiro_Concilia_Caixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup35 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerenciamentoConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup36 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnLivroCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup37 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFluxoCaixa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup38 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnRastreamentoProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup39 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDreConfig As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportacaoCadastro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCodigoCest As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRastreamentoRelatorio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFichaKardexRelatorio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbcInformacoes As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl

End Class
