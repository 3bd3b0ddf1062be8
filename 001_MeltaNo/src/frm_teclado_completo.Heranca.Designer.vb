Partial Public Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

End Class
