<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_orcamento_receita_despesa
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
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumeroOrcamento = New DevExpress.XtraEditors.TextEdit()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.optSetorFinanceiro = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCredorDevedor = New DevExpress.XtraEditors.TextEdit()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormaPagamento = New DevExpress.XtraEditors.TextEdit()
        Me.lblEspecie = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomeBanco = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtObs = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlContas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContas = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.txtNumeroOrcamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSetorFinanceiro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCredorDevedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(760, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1)"
        Me.btnNovo.Id = 1
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Id = 2
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btnExcluir.Id = 3
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 4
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtNumeroOrcamento)
        Me.GroupControl1.Controls.Add(Me.lblCliente)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 60)
        Me.GroupControl1.Text = "Orçamento"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 32)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Nº Orçamento (F2)"
        '
        'txtNumeroOrcamento
        '
        Me.txtNumeroOrcamento.Location = New System.Drawing.Point(120, 29)
        Me.txtNumeroOrcamento.Name = "txtNumeroOrcamento"
        Me.txtNumeroOrcamento.Size = New System.Drawing.Size(100, 20)
        Me.txtNumeroOrcamento.TabIndex = 2
        '
        'lblCliente
        '
        Me.lblCliente.Location = New System.Drawing.Point(235, 32)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Text = ""
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.optSetorFinanceiro)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtCodigoCredorDevedor)
        Me.GroupControl2.Controls.Add(Me.lblFantasia)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txtPlano1)
        Me.GroupControl2.Controls.Add(Me.lblPlano2)
        Me.GroupControl2.Controls.Add(Me.lblPlano3)
        Me.GroupControl2.Controls.Add(Me.lblPlano4)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtFormaPagamento)
        Me.GroupControl2.Controls.Add(Me.lblEspecie)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtCodigoBanco)
        Me.GroupControl2.Controls.Add(Me.lblNomeBanco)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtValor)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.txtDataVencimento)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txtObs)
        Me.GroupControl2.Location = New System.Drawing.Point(0, 175)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(760, 190)
        Me.GroupControl2.Text = "Lançamento"
        '
        'optSetorFinanceiro
        '
        Me.optSetorFinanceiro.Location = New System.Drawing.Point(12, 28)
        Me.optSetorFinanceiro.Name = "optSetorFinanceiro"
        Me.optSetorFinanceiro.Size = New System.Drawing.Size(200, 24)
        Me.optSetorFinanceiro.TabIndex = 5
        Me.optSetorFinanceiro.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Receita"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Despesa")})
        Me.optSetorFinanceiro.SelectedIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Credor/Devedor (F2)"
        '
        'txtCodigoCredorDevedor
        '
        Me.txtCodigoCredorDevedor.Location = New System.Drawing.Point(130, 59)
        Me.txtCodigoCredorDevedor.Name = "txtCodigoCredorDevedor"
        Me.txtCodigoCredorDevedor.Size = New System.Drawing.Size(80, 20)
        Me.txtCodigoCredorDevedor.TabIndex = 7
        '
        'lblFantasia
        '
        Me.lblFantasia.Location = New System.Drawing.Point(220, 62)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Text = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 88)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Plano de Conta (F2)"
        '
        'txtPlano1
        '
        Me.txtPlano1.Location = New System.Drawing.Point(130, 85)
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Size = New System.Drawing.Size(120, 20)
        Me.txtPlano1.TabIndex = 10
        Me.txtPlano1.Properties.ReadOnly = True
        '
        'lblPlano2
        '
        Me.lblPlano2.Location = New System.Drawing.Point(260, 88)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Text = ""
        '
        'lblPlano3
        '
        Me.lblPlano3.Location = New System.Drawing.Point(420, 88)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Text = ""
        '
        'lblPlano4
        '
        Me.lblPlano4.Location = New System.Drawing.Point(580, 88)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Text = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 114)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Forma Pagamento (F2)"
        '
        'txtFormaPagamento
        '
        Me.txtFormaPagamento.Location = New System.Drawing.Point(130, 111)
        Me.txtFormaPagamento.Name = "txtFormaPagamento"
        Me.txtFormaPagamento.Size = New System.Drawing.Size(160, 20)
        Me.txtFormaPagamento.TabIndex = 15
        Me.txtFormaPagamento.Properties.ReadOnly = True
        '
        'lblEspecie
        '
        Me.lblEspecie.Location = New System.Drawing.Point(300, 114)
        Me.lblEspecie.Name = "lblEspecie"
        Me.lblEspecie.Text = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(400, 114)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Banco (F2)"
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.Location = New System.Drawing.Point(470, 111)
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Size = New System.Drawing.Size(60, 20)
        Me.txtCodigoBanco.TabIndex = 18
        '
        'lblNomeBanco
        '
        Me.lblNomeBanco.Location = New System.Drawing.Point(540, 114)
        Me.lblNomeBanco.Name = "lblNomeBanco"
        Me.lblNomeBanco.Text = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 140)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Valor"
        '
        'txtValor
        '
        Me.txtValor.Location = New System.Drawing.Point(130, 137)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(100, 20)
        Me.txtValor.TabIndex = 21
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(245, 140)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Vencimento"
        '
        'txtDataVencimento
        '
        Me.txtDataVencimento.Location = New System.Drawing.Point(310, 137)
        Me.txtDataVencimento.Name = "txtDataVencimento"
        Me.txtDataVencimento.Size = New System.Drawing.Size(100, 20)
        Me.txtDataVencimento.TabIndex = 23
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(425, 140)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Observação"
        '
        'txtObs
        '
        Me.txtObs.Location = New System.Drawing.Point(495, 137)
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Size = New System.Drawing.Size(255, 20)
        Me.txtObs.TabIndex = 25
        '
        'grdControlContas
        '
        Me.grdControlContas.Location = New System.Drawing.Point(0, 365)
        Me.grdControlContas.Name = "grdControlContas"
        Me.grdControlContas.Size = New System.Drawing.Size(760, 235)
        Me.grdControlContas.MainView = Me.grdViewContas
        Me.grdControlContas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewContas})
        Me.grdControlContas.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'grdViewContas
        '
        Me.grdViewContas.Name = "grdViewContas"
        Me.grdViewContas.GridControl = Me.grdControlContas
        Me.grdViewContas.OptionsView.ShowGroupPanel = False
        Me.grdViewContas.OptionsBehavior.Editable = False
        '
        'frm_orcamento_receita_despesa
        '
        Me.ClientSize = New System.Drawing.Size(760, 600)
        Me.Controls.Add(Me.grdControlContas)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_orcamento_receita_despesa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Orçamento - Lançamento de Receitas e Despesas"
        CType(Me.txtNumeroOrcamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSetorFinanceiro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCredorDevedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumeroOrcamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optSetorFinanceiro As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoCredorDevedor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblFantasia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPlano1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblPlano2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlano3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPlano4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFormaPagamento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEspecie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblNomeBanco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtValor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDataVencimento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtObs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlContas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewContas As DevExpress.XtraGrid.Views.Grid.GridView
End Class
