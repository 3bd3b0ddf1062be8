<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_email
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnEnviar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsItemGW As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupEnviar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents lblDestinatario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCopia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRemetente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAssunto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCopia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRementente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAssunto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlFornecedoresCotacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFornecedoresCotacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grdControlCotacaoFornecedorEnvio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCotacaoFornecedorEnvio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkReceberConfirmacaoEmail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReceberCopia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnGravaFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCarregaFavorito As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Envio As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_Recepcao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtCorpoEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLink As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlPendente As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPendente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnVerificarPreenchimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Aba_Preenchidas As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlProdutoPreenchidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewProdutoPreenchidos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPreenchidas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPreenchidas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkUltimoValor As DevExpress.XtraEditors.CheckEdit
End Class
