' Defines a DevExpress form whose constructor builds its designer controls, then creates a
' GridView attached to grdControlSetorDre.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dreConfig As New cls_financeiro_config_dre
    Dim grdViewCategorias As GridView
    Dim utilitario As New cls_utilitarios
    Dim planoConta As New cls_cadastro_plano_conta
    Dim setorSelecionadoDre As String = ""

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, which creates grdControlSetorDre, so the control exists
        ' before a view is bound to it.
        grdViewCategorias = New GridView(grdControlSetorDre)
    End Sub

End Class
