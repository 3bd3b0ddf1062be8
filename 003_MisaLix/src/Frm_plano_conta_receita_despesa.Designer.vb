<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_plano_conta_receita_despesa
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
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lbltxtPlano1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.lbltxtPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPlano = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Plano de Contas"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.btnNovo.Caption = "Novo"
        Me.btnNovo.Name = "btnNovo"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Name = "btnGravar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.btnExcluir.Caption = "Excluir"
        Me.btnExcluir.Name = "btnExcluir"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExcluir)
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Name = "btnVoltar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.lbltxtPlano1.Location = New System.Drawing.Point(12, 128)
        Me.lbltxtPlano1.Name = "lbltxtPlano1"
        Me.lbltxtPlano1.Text = "Plano 1"
        Me.txtPlano1.Location = New System.Drawing.Point(110, 125)
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Size = New System.Drawing.Size(300, 20)
        Me.lbltxtPlano2.Location = New System.Drawing.Point(12, 154)
        Me.lbltxtPlano2.Name = "lbltxtPlano2"
        Me.lbltxtPlano2.Text = "Plano 2"
        Me.txtPlano2.Location = New System.Drawing.Point(110, 151)
        Me.txtPlano2.Name = "txtPlano2"
        Me.txtPlano2.Size = New System.Drawing.Size(300, 20)
        Me.lbltxtPlano3.Location = New System.Drawing.Point(12, 180)
        Me.lbltxtPlano3.Name = "lbltxtPlano3"
        Me.lbltxtPlano3.Text = "Plano 3"
        Me.txtPlano3.Location = New System.Drawing.Point(110, 177)
        Me.txtPlano3.Name = "txtPlano3"
        Me.txtPlano3.Size = New System.Drawing.Size(300, 20)
        Me.lbltxtPlano4.Location = New System.Drawing.Point(12, 206)
        Me.lbltxtPlano4.Name = "lbltxtPlano4"
        Me.lbltxtPlano4.Text = "Plano 4"
        Me.txtPlano4.Location = New System.Drawing.Point(110, 203)
        Me.txtPlano4.Name = "txtPlano4"
        Me.txtPlano4.Size = New System.Drawing.Size(300, 20)
        Me.grdControlPlano.Location = New System.Drawing.Point(12, 235)
        Me.grdControlPlano.MainView = Me.grdViewPlano
        Me.grdControlPlano.Name = "grdControlPlano"
        Me.grdControlPlano.Size = New System.Drawing.Size(760, 331)
        Me.grdControlPlano.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.grdControlPlano.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano})
        Me.grdViewPlano.GridControl = Me.grdControlPlano
        Me.grdViewPlano.Name = "grdViewPlano"
        Me.grdViewPlano.OptionsBehavior.Editable = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 580)
        Me.Controls.Add(Me.lbltxtPlano1)
        Me.Controls.Add(Me.txtPlano1)
        Me.Controls.Add(Me.lbltxtPlano2)
        Me.Controls.Add(Me.txtPlano2)
        Me.Controls.Add(Me.lbltxtPlano3)
        Me.Controls.Add(Me.txtPlano3)
        Me.Controls.Add(Me.lbltxtPlano4)
        Me.Controls.Add(Me.txtPlano4)
        Me.Controls.Add(Me.grdControlPlano)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "Frm_plano_conta_receita_despesa"
        Me.Text = "Plano de Contas"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lbltxtPlano1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtPlano2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtPlano3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltxtPlano4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlPlano As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano As DevExpress.XtraGrid.Views.Grid.GridView
End Class
