Partial Class frm_financeiro_faturamento
    Inherits DevExpress.XtraEditors.XtraForm

End Class
