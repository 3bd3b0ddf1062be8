<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_sistema_programa_desconto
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
        Me.btnAtualizar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lbltxtCodigoCliente = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlManutencao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewManutencao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnAtualizar, Me.btnVoltar})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Programa de Desconto"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.btnAtualizar.Caption = "Atualizar (F5)"
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAtualizar)
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Name = "btnVoltar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.lbltxtCodigoCliente.Location = New System.Drawing.Point(12, 128)
        Me.lbltxtCodigoCliente.Name = "lbltxtCodigoCliente"
        Me.lbltxtCodigoCliente.Text = "Cliente"
        Me.txtCodigoCliente.Location = New System.Drawing.Point(110, 125)
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Size = New System.Drawing.Size(300, 20)
        Me.grdControlManutencao.Location = New System.Drawing.Point(12, 157)
        Me.grdControlManutencao.MainView = Me.grdViewManutencao
        Me.grdControlManutencao.Name = "grdControlManutencao"
        Me.grdControlManutencao.Size = New System.Drawing.Size(760, 409)
        Me.grdControlManutencao.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.grdControlManutencao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewManutencao})
        Me.grdViewManutencao.GridControl = Me.grdControlManutencao
        Me.grdViewManutencao.Name = "grdViewManutencao"
        Me.grdViewManutencao.OptionsBehavior.Editable = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 580)
        Me.Controls.Add(Me.lbltxtCodigoCliente)
        Me.Controls.Add(Me.txtCodigoCliente)
        Me.Controls.Add(Me.grdControlManutencao)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_sistema_programa_desconto"
        Me.Text = "Programa de Desconto"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAtualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lbltxtCodigoCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoCliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlManutencao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewManutencao As DevExpress.XtraGrid.Views.Grid.GridView
End Class
