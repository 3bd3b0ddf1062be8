Partial Class frm_requisicao_mercadoria
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblQtdTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSemQtd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoSemQtd As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents optAgrupamento As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Aba_Favorito As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl5 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlProdutosFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutosFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlFavoritos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFavoritos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSalvaFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtTituloFavorito As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
End Class
