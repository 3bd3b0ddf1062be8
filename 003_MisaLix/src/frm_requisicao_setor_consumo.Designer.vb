<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_requisicao_setor_consumo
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
        Me.pnlCadastro = New DevExpress.XtraEditors.PanelControl()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcluir = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVoltar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlSetor = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlCadastro.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCadastro
        '
        Me.pnlCadastro.Controls.Add(Me.lblDescricao)
        Me.pnlCadastro.Controls.Add(Me.txtDescricao)
        Me.pnlCadastro.Controls.Add(Me.btnGravar)
        Me.pnlCadastro.Controls.Add(Me.btnExcluir)
        Me.pnlCadastro.Controls.Add(Me.btnVoltar)
        Me.pnlCadastro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCadastro.Name = "pnlCadastro"
        Me.pnlCadastro.Size = New System.Drawing.Size(520, 70)
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(12, 12)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Text = "Setor de Consumo/Perda"
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(12, 32)
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(250, 20)
        Me.txtDescricao.TabIndex = 0
        '
        'btnGravar
        '
        Me.btnGravar.Location = New System.Drawing.Point(270, 30)
        Me.btnGravar.Name = "btnGravar"
        Me.btnGravar.Size = New System.Drawing.Size(75, 23)
        Me.btnGravar.TabIndex = 1
        Me.btnGravar.Text = "Gravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Location = New System.Drawing.Point(351, 30)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(75, 23)
        Me.btnExcluir.TabIndex = 2
        Me.btnExcluir.Text = "Excluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Location = New System.Drawing.Point(432, 30)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(75, 23)
        Me.btnVoltar.TabIndex = 3
        Me.btnVoltar.Text = "Voltar (Esc)"
        '
        'grdControlSetor
        '
        Me.grdControlSetor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSetor.MainView = Me.grdViewSetor
        Me.grdControlSetor.Name = "grdControlSetor"
        Me.grdControlSetor.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetor})
        '
        'grdViewSetor
        '
        Me.grdViewSetor.GridControl = Me.grdControlSetor
        Me.grdViewSetor.Name = "grdViewSetor"
        Me.grdViewSetor.OptionsBehavior.Editable = False
        Me.grdViewSetor.OptionsView.ShowGroupPanel = False
        '
        'frm_requisicao_setor_consumo
        '
        Me.ClientSize = New System.Drawing.Size(520, 360)
        Me.Controls.Add(Me.grdControlSetor)
        Me.Controls.Add(Me.pnlCadastro)
        Me.KeyPreview = True
        Me.Name = "frm_requisicao_setor_consumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setor de Consumo/Perda"
        Me.pnlCadastro.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlCadastro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGravar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcluir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVoltar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlSetor As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetor As DevExpress.XtraGrid.Views.Grid.GridView
End Class
