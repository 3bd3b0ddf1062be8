<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rastreamento_produto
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
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblcboSetorEstoque = New DevExpress.XtraEditors.LabelControl()
        Me.cboSetorEstoque = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblcboUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.cboUnidade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbldtpInicial = New DevExpress.XtraEditors.LabelControl()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.lbldtpFinal = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.lblchkAgrupar = New DevExpress.XtraEditors.LabelControl()
        Me.chkAgrupar = New DevExpress.XtraEditors.CheckEdit()
        Me.grdControlRastreamento = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRastreamento = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGerar, Me.btnImprimir, Me.btnVoltar})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Rastreamento de Produto"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.btnGerar.Caption = "Gerar (F5)"
        Me.btnGerar.Name = "btnGerar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerar)
        Me.btnImprimir.Caption = "Imprimir (F6)"
        Me.btnImprimir.Name = "btnImprimir"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Name = "btnVoltar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.lblcboSetorEstoque.Location = New System.Drawing.Point(12, 128)
        Me.lblcboSetorEstoque.Name = "lblcboSetorEstoque"
        Me.lblcboSetorEstoque.Text = "Setor Estoque"
        Me.cboSetorEstoque.Location = New System.Drawing.Point(110, 125)
        Me.cboSetorEstoque.Name = "cboSetorEstoque"
        Me.cboSetorEstoque.Size = New System.Drawing.Size(300, 20)
        Me.lblcboUnidade.Location = New System.Drawing.Point(12, 154)
        Me.lblcboUnidade.Name = "lblcboUnidade"
        Me.lblcboUnidade.Text = "Unidade"
        Me.cboUnidade.Location = New System.Drawing.Point(110, 151)
        Me.cboUnidade.Name = "cboUnidade"
        Me.cboUnidade.Size = New System.Drawing.Size(300, 20)
        Me.lbldtpInicial.Location = New System.Drawing.Point(12, 180)
        Me.lbldtpInicial.Name = "lbldtpInicial"
        Me.lbldtpInicial.Text = "Data Inicial"
        Me.dtpInicial.Location = New System.Drawing.Point(110, 177)
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Size = New System.Drawing.Size(300, 20)
        Me.lbldtpFinal.Location = New System.Drawing.Point(12, 206)
        Me.lbldtpFinal.Name = "lbldtpFinal"
        Me.lbldtpFinal.Text = "Data Final"
        Me.dtpFinal.Location = New System.Drawing.Point(110, 203)
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Size = New System.Drawing.Size(300, 20)
        Me.lblchkAgrupar.Location = New System.Drawing.Point(12, 232)
        Me.lblchkAgrupar.Name = "lblchkAgrupar"
        Me.lblchkAgrupar.Text = "Agrupar"
        Me.chkAgrupar.Location = New System.Drawing.Point(110, 229)
        Me.chkAgrupar.Name = "chkAgrupar"
        Me.chkAgrupar.Size = New System.Drawing.Size(300, 20)
        Me.grdControlRastreamento.Location = New System.Drawing.Point(12, 261)
        Me.grdControlRastreamento.MainView = Me.grdViewRastreamento
        Me.grdControlRastreamento.Name = "grdControlRastreamento"
        Me.grdControlRastreamento.Size = New System.Drawing.Size(760, 305)
        Me.grdControlRastreamento.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.grdControlRastreamento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRastreamento})
        Me.grdViewRastreamento.GridControl = Me.grdControlRastreamento
        Me.grdViewRastreamento.Name = "grdViewRastreamento"
        Me.grdViewRastreamento.OptionsBehavior.Editable = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 580)
        Me.Controls.Add(Me.lblcboSetorEstoque)
        Me.Controls.Add(Me.cboSetorEstoque)
        Me.Controls.Add(Me.lblcboUnidade)
        Me.Controls.Add(Me.cboUnidade)
        Me.Controls.Add(Me.lbldtpInicial)
        Me.Controls.Add(Me.dtpInicial)
        Me.Controls.Add(Me.lbldtpFinal)
        Me.Controls.Add(Me.dtpFinal)
        Me.Controls.Add(Me.lblchkAgrupar)
        Me.Controls.Add(Me.chkAgrupar)
        Me.Controls.Add(Me.grdControlRastreamento)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_rastreamento_produto"
        Me.Text = "Rastreamento de Produto"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblcboSetorEstoque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSetorEstoque As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblcboUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUnidade As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbldtpInicial As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpInicial As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lbldtpFinal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFinal As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblchkAgrupar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAgrupar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdControlRastreamento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRastreamento As DevExpress.XtraGrid.Views.Grid.GridView
End Class
