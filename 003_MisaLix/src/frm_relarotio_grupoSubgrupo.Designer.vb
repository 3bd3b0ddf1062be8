<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relarotio_grupoSubgrupo
    Inherits DevExpress.XtraEditors.XtraForm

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.grdControlGrupoSubgrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGrupoSubgrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnImprimir, Me.btnVoltar})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Relatório Grupo e SubGrupo"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.btnImprimir.Caption = "Imprimir (F6)"
        Me.btnImprimir.Name = "btnImprimir"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Name = "btnVoltar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.grdControlGrupoSubgrupo.Location = New System.Drawing.Point(12, 131)
        Me.grdControlGrupoSubgrupo.MainView = Me.grdViewGrupoSubgrupo
        Me.grdControlGrupoSubgrupo.Name = "grdControlGrupoSubgrupo"
        Me.grdControlGrupoSubgrupo.Size = New System.Drawing.Size(760, 435)
        Me.grdControlGrupoSubgrupo.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.grdControlGrupoSubgrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGrupoSubgrupo})
        Me.grdViewGrupoSubgrupo.GridControl = Me.grdControlGrupoSubgrupo
        Me.grdViewGrupoSubgrupo.Name = "grdViewGrupoSubgrupo"
        Me.grdViewGrupoSubgrupo.OptionsBehavior.Editable = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 580)
        Me.Controls.Add(Me.grdControlGrupoSubgrupo)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_relarotio_grupoSubgrupo"
        Me.Text = "Relatório Grupo e SubGrupo"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlGrupoSubgrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewGrupoSubgrupo As DevExpress.XtraGrid.Views.Grid.GridView
End Class
