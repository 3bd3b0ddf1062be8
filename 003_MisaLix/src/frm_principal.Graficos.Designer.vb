Partial Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Aba_Vendas_Produtos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lycVendaProduto As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chc_vendas_produto As DevExpress.XtraCharts.ChartControl
    Friend WithEvents lciVendaProdutoGraficoPizza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chc_vendas_subgrupo As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents bgwMaisVendidos As System.ComponentModel.BackgroundWorker
    Friend WithEvents chc_produos_modulo As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chc_Produtos_Vendedor As DevExpress.XtraCharts.ChartControl
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarSubItem20 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnNovaRevenda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgCadastroRevenda As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnReceitasDespesas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProdutosNaoVendidos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCadastroMarkup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMalaDiretaMenu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMalaDiretaMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem34 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnGerarRps As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFiscal As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grupoNfe As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnNFeConfig As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup40 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNFeEmissao As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup41 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNFeGestor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup42 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem44 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup43 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem76 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem96 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOrcamentoCadastro As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnCadastroComissaoOrcamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem99 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem100 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFaturamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoFaturamento As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCarteiraBancaria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExportacaoEcommerce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTransportadora As DevExpress.XtraBars.BarButtonItem

End Class
