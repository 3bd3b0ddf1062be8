Partial Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

End Class
