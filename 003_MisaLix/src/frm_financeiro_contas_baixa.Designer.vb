<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro_contas_baixa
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataCompensacao = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricaoBanco = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormaPagamento = New DevExpress.XtraEditors.TextEdit()
        Me.lblEspecie = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtObs = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.txtDataCompensacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.RibbonControl1.Size = New System.Drawing.Size(444, 115)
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
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtDataCompensacao)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.lblTotal)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtCodigoBanco)
        Me.GroupControl1.Controls.Add(Me.lblDescricaoBanco)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtFormaPagamento)
        Me.GroupControl1.Controls.Add(Me.lblEspecie)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.txtObs)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(444, 245)
        Me.GroupControl1.Text = "Dados da Baixa"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Data Compensação"
        '
        'txtDataCompensacao
        '
        Me.txtDataCompensacao.Location = New System.Drawing.Point(12, 50)
        Me.txtDataCompensacao.Name = "txtDataCompensacao"
        Me.txtDataCompensacao.Size = New System.Drawing.Size(120, 20)
        Me.txtDataCompensacao.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(150, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Total Selecionado"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(150, 53)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Text = "0,00"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 78)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Banco (F2)"
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.Location = New System.Drawing.Point(12, 96)
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoBanco.TabIndex = 6
        '
        'lblDescricaoBanco
        '
        Me.lblDescricaoBanco.Location = New System.Drawing.Point(100, 99)
        Me.lblDescricaoBanco.Name = "lblDescricaoBanco"
        Me.lblDescricaoBanco.Text = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 124)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Forma de Pagamento (F2)"
        '
        'txtFormaPagamento
        '
        Me.txtFormaPagamento.Location = New System.Drawing.Point(12, 142)
        Me.txtFormaPagamento.Name = "txtFormaPagamento"
        Me.txtFormaPagamento.Size = New System.Drawing.Size(250, 20)
        Me.txtFormaPagamento.TabIndex = 9
        Me.txtFormaPagamento.Properties.ReadOnly = True
        '
        'lblEspecie
        '
        Me.lblEspecie.Location = New System.Drawing.Point(270, 145)
        Me.lblEspecie.Name = "lblEspecie"
        Me.lblEspecie.Text = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 170)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Observação"
        '
        'txtObs
        '
        Me.txtObs.Location = New System.Drawing.Point(12, 188)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Size = New System.Drawing.Size(420, 48)
        Me.txtObs.TabIndex = 12
        '
        'frm_financeiro_contas_baixa
        '
        Me.ClientSize = New System.Drawing.Size(444, 360)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_contas_baixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baixa de Contas"
        CType(Me.txtDataCompensacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDataCompensacao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescricaoBanco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFormaPagamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEspecie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtObs As DevExpress.XtraEditors.MemoEdit
End Class
