Imports DevExpress.XtraLayout

Partial Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Tab_Recebimento_Pagamento As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Recebimento_Pagamento As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnLimpaPlanoDespesas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPlano4Despesas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano3Despesas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano2Despesas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano1Despesas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnLimpaPlanoReceitas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPlano4Receitas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano3Receitas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano2Receitas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPlano1Receitas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboCarteira_DiasSemana As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chk_Cadastrar_Forma_ECF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCodigoExterno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBancoDeposito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtObservacao As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtDescricaoRecebimento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPercentualDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDias As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Aba_Historico As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtIdBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlFormasRecebimento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFormaRecebimento As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnVoltardoExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupVoltarExcluido As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnLimparBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroupFormaRecebimentoPagamento As LayoutControlGroup
    Friend WithEvents layoutControlItemListaFormasRecebimentoPagamento As LayoutControlItem
    Friend WithEvents layoutControlItemTabFormaRecebimento As LayoutControlItem
    Friend WithEvents LayoutControl2 As LayoutControl
    Friend WithEvents LayoutControlGroup1 As LayoutControlGroup
End Class
