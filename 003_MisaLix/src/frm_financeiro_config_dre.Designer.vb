<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro_config_dre
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlSetorDre As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetorDre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlPlano1NaoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano1NaoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano1Vinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano1Vinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano1Cadastro As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano1Cadastro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciSetorSelecionado As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlPlano4Cadastro As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano4Cadastro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano3Cadastro As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano3Cadastro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano2Cadastro As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano2Cadastro As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblSetorSelecionado As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grdControlPlano4Vinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano4Vinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano3Vinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano3Vinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano2Vinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano2Vinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgSetorSelecionado As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents grdControlPlano4NaoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano4NaoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano3NaoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano3NaoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano2NaoVinculado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano2NaoVinculado As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents btnVisualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
End Class
