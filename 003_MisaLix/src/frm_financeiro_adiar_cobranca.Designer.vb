<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro_adiar_cobranca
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
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dtpNovaData = New DevExpress.XtraEditors.DateEdit()
        Me.grdControlManutencao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewManutencao = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.dtpNovaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGravar, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 3
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(620, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 1
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 2
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.dtpNovaData)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(620, 60)
        Me.GroupControl1.Text = "Novo vencimento"
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'dtpNovaData
        '
        Me.dtpNovaData.Location = New System.Drawing.Point(12, 30)
        Me.dtpNovaData.Name = "dtpNovaData"
        Me.dtpNovaData.Size = New System.Drawing.Size(120, 20)
        Me.dtpNovaData.TabIndex = 1
        '
        'grdControlManutencao
        '
        Me.grdControlManutencao.Name = "grdControlManutencao"
        Me.grdControlManutencao.MainView = Me.grdViewManutencao
        Me.grdControlManutencao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewManutencao})
        Me.grdControlManutencao.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'grdViewManutencao
        '
        Me.grdViewManutencao.Name = "grdViewManutencao"
        Me.grdViewManutencao.GridControl = Me.grdControlManutencao
        Me.grdViewManutencao.OptionsView.ShowGroupPanel = False
        Me.grdViewManutencao.OptionsBehavior.Editable = False
        '
        'frm_financeiro_adiar_cobranca
        '
        Me.ClientSize = New System.Drawing.Size(620, 460)
        Me.Controls.Add(Me.grdControlManutencao)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_adiar_cobranca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adiar Cobrança"
        CType(Me.dtpNovaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dtpNovaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdControlManutencao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewManutencao As DevExpress.XtraGrid.Views.Grid.GridView
End Class
