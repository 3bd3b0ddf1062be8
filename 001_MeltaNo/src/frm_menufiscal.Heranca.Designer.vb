Partial Class frm_menufiscal
    Inherits DevExpress.XtraEditors.XtraForm

End Class
