Partial Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkGwDelivery As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwCartao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwCartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwBilheteiro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwBilheteiro As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwDeliveryLancamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwDeliveryLancamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwCartaoLancamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwCartaoLancamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwMesaLancamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwMesaLancamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwTerminal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwMicroTerminal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwCheckout As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwCheckout As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwConsultaPreco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwConsultaPreco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwTablet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwTablet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwFast As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwFast As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwGestorOrcamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwGestoOrcamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwGestorFull As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwGestorFull As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwGestorLight As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwGestorLight As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwGestorSevico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwGestorServico As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwMultEmpresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwMultEmpresa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGwGestorNFe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkGwGestorNFe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGwConsultoria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGwAcompanhamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGwTreinamento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGwInstalacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Aba_Montado As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblDescricaoProdutoMontado As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGravaMontado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLocalizaMontado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoProdutoMontado As DevExpress.XtraEditors.TextEdit
End Class
