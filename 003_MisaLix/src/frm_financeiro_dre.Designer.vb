<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_financeiro_dre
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
        Me.btnGerar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboAno = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cboMesInicial = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboMesFinal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cboDetalhePlano = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkContasCompensadas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIgnorarEstoque = New DevExpress.XtraEditors.CheckEdit()
        Me.pgcDre = New DevExpress.XtraPivotGrid.PivotGridControl()
        CType(Me.cboAno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDetalhePlano.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkContasCompensadas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIgnorarEstoque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnGerar, Me.btnImprimir, Me.btnVoltar})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 4
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(1000, 115)
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGerar
        '
        Me.btnGerar.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGerar.Id = 1
        Me.btnGerar.Name = "btnGerar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btnImprimir.Id = 2
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 3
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
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGerar)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.cboAno)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.cboMesInicial)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.cboMesFinal)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.cboDetalhePlano)
        Me.GroupControl1.Controls.Add(Me.chkContasCompensadas)
        Me.GroupControl1.Controls.Add(Me.chkIgnorarEstoque)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 115)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1000, 85)
        Me.GroupControl1.Text = "Período"
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 30)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Ano"
        '
        'cboAno
        '
        Me.cboAno.Location = New System.Drawing.Point(12, 48)
        Me.cboAno.Name = "cboAno"
        Me.cboAno.Size = New System.Drawing.Size(80, 20)
        Me.cboAno.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(105, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Mês Inicial"
        '
        'cboMesInicial
        '
        Me.cboMesInicial.Location = New System.Drawing.Point(105, 48)
        Me.cboMesInicial.Name = "cboMesInicial"
        Me.cboMesInicial.Size = New System.Drawing.Size(110, 20)
        Me.cboMesInicial.TabIndex = 4
        Me.cboMesInicial.Properties.Items.AddRange(New Object() {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(228, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Mês Final"
        '
        'cboMesFinal
        '
        Me.cboMesFinal.Location = New System.Drawing.Point(228, 48)
        Me.cboMesFinal.Name = "cboMesFinal"
        Me.cboMesFinal.Size = New System.Drawing.Size(110, 20)
        Me.cboMesFinal.TabIndex = 6
        Me.cboMesFinal.Properties.Items.AddRange(New Object() {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"})
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(352, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Detalhar contas por"
        '
        'cboDetalhePlano
        '
        Me.cboDetalhePlano.Location = New System.Drawing.Point(352, 48)
        Me.cboDetalhePlano.Name = "cboDetalhePlano"
        Me.cboDetalhePlano.Size = New System.Drawing.Size(110, 20)
        Me.cboDetalhePlano.TabIndex = 8
        Me.cboDetalhePlano.Properties.Items.AddRange(New Object() {"Plano 1", "Plano 2", "Plano 3", "Plano 4", "Nenhum"})
        '
        'chkContasCompensadas
        '
        Me.chkContasCompensadas.Location = New System.Drawing.Point(480, 48)
        Me.chkContasCompensadas.Name = "chkContasCompensadas"
        Me.chkContasCompensadas.Size = New System.Drawing.Size(170, 20)
        Me.chkContasCompensadas.TabIndex = 9
        Me.chkContasCompensadas.Properties.Caption = "Somente contas compensadas"
        '
        'chkIgnorarEstoque
        '
        Me.chkIgnorarEstoque.Location = New System.Drawing.Point(660, 48)
        Me.chkIgnorarEstoque.Name = "chkIgnorarEstoque"
        Me.chkIgnorarEstoque.Size = New System.Drawing.Size(140, 20)
        Me.chkIgnorarEstoque.TabIndex = 10
        Me.chkIgnorarEstoque.Properties.Caption = "Ignorar estoque"
        '
        'pgcDre
        '
        Me.pgcDre.Name = "pgcDre"
        Me.pgcDre.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frm_financeiro_dre
        '
        Me.ClientSize = New System.Drawing.Size(1000, 620)
        Me.Controls.Add(Me.pgcDre)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_dre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DRE - Demonstração do Resultado do Exercício"
        CType(Me.cboAno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDetalhePlano.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkContasCompensadas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIgnorarEstoque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnGerar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboAno As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMesInicial As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMesFinal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboDetalhePlano As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkContasCompensadas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIgnorarEstoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pgcDre As DevExpress.XtraPivotGrid.PivotGridControl
End Class
