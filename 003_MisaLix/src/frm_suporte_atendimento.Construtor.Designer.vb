Partial Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents grupoVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerarOsAvulsa As DevExpress.XtraBars.BarButtonItem

    Public Sub New()
        InitializeComponent()
        CriaGrid()
    End Sub
End Class
