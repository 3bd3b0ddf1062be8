<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_relatorio_cadastro_lista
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
        Me.pnlFiltro = New System.Windows.Forms.Panel()
        Me.cboFiltrar = New System.Windows.Forms.ComboBox()
        Me.grdControlEmpresa = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresa = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlRelatorio = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRelatorio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGerar, Me.btnImprimir, Me.btnVoltar})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operação"
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.btnGerar.Caption = "Gerar (F5)"
        Me.btnGerar.Name = "btnGerar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerar)
        Me.btnImprimir.Caption = "Imprimir (F7)"
        Me.btnImprimir.Name = "btnImprimir"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Name = "btnVoltar"
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.pnlFiltro.Controls.Add(Me.grdControlEmpresa)
        Me.pnlFiltro.Controls.Add(Me.cboFiltrar)
        Me.pnlFiltro.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFiltro.Name = "pnlFiltro"
        Me.pnlFiltro.Size = New System.Drawing.Size(240, 465)
        Me.cboFiltrar.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboFiltrar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltrar.Name = "cboFiltrar"
        Me.grdControlEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlEmpresa.MainView = Me.grdViewEmpresa
        Me.grdControlEmpresa.Name = "grdControlEmpresa"
        Me.grdControlEmpresa.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresa})
        Me.grdViewEmpresa.GridControl = Me.grdControlEmpresa
        Me.grdViewEmpresa.Name = "grdViewEmpresa"
        Me.grdViewEmpresa.OptionsView.ShowGroupPanel = False
        Me.grdControlRelatorio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlRelatorio.MainView = Me.grdViewRelatorio
        Me.grdControlRelatorio.Name = "grdControlRelatorio"
        Me.grdControlRelatorio.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRelatorio})
        Me.grdViewRelatorio.GridControl = Me.grdControlRelatorio
        Me.grdViewRelatorio.Name = "grdViewRelatorio"
        Me.grdViewRelatorio.OptionsBehavior.Editable = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 580)
        Me.Controls.Add(Me.grdControlRelatorio)
        Me.Controls.Add(Me.pnlFiltro)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_relatorio_cadastro_lista"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlFiltro As System.Windows.Forms.Panel
    Friend WithEvents cboFiltrar As System.Windows.Forms.ComboBox
    Friend WithEvents grdControlEmpresa As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresa As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlRelatorio As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRelatorio As DevExpress.XtraGrid.Views.Grid.GridView
End Class
