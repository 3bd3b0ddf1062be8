Partial Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm

End Class
