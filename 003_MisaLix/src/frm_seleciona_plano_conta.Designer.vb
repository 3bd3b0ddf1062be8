<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_seleciona_plano_conta
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_seleciona_plano_conta))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdControlPlano1 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano2 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano3 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPlano4 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPlano4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnVoltar, Me.BarStaticItem1, Me.BarStaticItem2, Me.btnNovo})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 5
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(879, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 1
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "Duplo click ou enter carrega informação no formulario"
        Me.BarStaticItem2.Id = 3
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 4
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 541)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(879, 25)
        '
        'grdControlPlano1
        '
        Me.grdControlPlano1.Location = New System.Drawing.Point(12, 121)
        Me.grdControlPlano1.MainView = Me.grdViewPlano1
        Me.grdControlPlano1.MenuManager = Me.RibbonControl1
        Me.grdControlPlano1.Name = "grdControlPlano1"
        Me.grdControlPlano1.Size = New System.Drawing.Size(210, 414)
        Me.grdControlPlano1.TabIndex = 0
        Me.grdControlPlano1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano1})
        '
        'grdViewPlano1
        '
        Me.grdViewPlano1.GridControl = Me.grdControlPlano1
        Me.grdViewPlano1.Name = "grdViewPlano1"
        '
        'grdControlPlano2
        '
        Me.grdControlPlano2.Location = New System.Drawing.Point(228, 121)
        Me.grdControlPlano2.MainView = Me.grdViewPlano2
        Me.grdControlPlano2.MenuManager = Me.RibbonControl1
        Me.grdControlPlano2.Name = "grdControlPlano2"
        Me.grdControlPlano2.Size = New System.Drawing.Size(210, 414)
        Me.grdControlPlano2.TabIndex = 1
        Me.grdControlPlano2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano2})
        '
        'grdViewPlano2
        '
        Me.grdViewPlano2.GridControl = Me.grdControlPlano2
        Me.grdViewPlano2.Name = "grdViewPlano2"
        '
        'grdControlPlano3
        '
        Me.grdControlPlano3.Location = New System.Drawing.Point(444, 121)
        Me.grdControlPlano3.MainView = Me.grdViewPlano3
        Me.grdControlPlano3.MenuManager = Me.RibbonControl1
        Me.grdControlPlano3.Name = "grdControlPlano3"
        Me.grdControlPlano3.Size = New System.Drawing.Size(210, 414)
        Me.grdControlPlano3.TabIndex = 2
        Me.grdControlPlano3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano3})
        '
        'grdViewPlano3
        '
        Me.grdViewPlano3.GridControl = Me.grdControlPlano3
        Me.grdViewPlano3.Name = "grdViewPlano3"
        '
        'grdControlPlano4
        '
        Me.grdControlPlano4.Location = New System.Drawing.Point(660, 121)
        Me.grdControlPlano4.MainView = Me.grdViewPlano4
        Me.grdControlPlano4.MenuManager = Me.RibbonControl1
        Me.grdControlPlano4.Name = "grdControlPlano4"
        Me.grdControlPlano4.Size = New System.Drawing.Size(210, 414)
        Me.grdControlPlano4.TabIndex = 3
        Me.grdControlPlano4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPlano4})
        '
        'grdViewPlano4
        '
        Me.grdViewPlano4.GridControl = Me.grdControlPlano4
        Me.grdViewPlano4.Name = "grdViewPlano4"
        '
        'frm_seleciona_plano_conta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 566)
        Me.ControlBox = False
        Me.Controls.Add(Me.grdControlPlano4)
        Me.Controls.Add(Me.grdControlPlano3)
        Me.Controls.Add(Me.grdControlPlano2)
        Me.Controls.Add(Me.grdControlPlano1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_seleciona_plano_conta"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Plano de Contas Despesas"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents grdControlPlano1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlPlano4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewPlano4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
