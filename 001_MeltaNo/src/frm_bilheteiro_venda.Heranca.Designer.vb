Partial Class frm_bilheteiro_venda
    Inherits DevExpress.XtraEditors.XtraForm

End Class
