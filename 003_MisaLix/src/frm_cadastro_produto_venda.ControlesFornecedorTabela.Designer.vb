Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtCnpjFornecedor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoReferenciaFornecedor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGravarReferenciaFornecedor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRazaoSocial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlFornecedor As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlTabelaPreco As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTabelaPreco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravaTabelaPreco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbTabelaPreco As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnExportarBalanca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiasVencimento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkBalanca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtReceita As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoEtiqueta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoDepartamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAdicionaGrupoFiscalNFCeSat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionaGrupoFiscalNFe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionaCfopSaidaEntrada As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionarCfopFora As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionarNcm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionaIssMunicipal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdicionaIssFederal As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcluirItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnReajustePreco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnProcuraProduto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCriterio As DevExpress.XtraEditors.TextEdit
End Class
