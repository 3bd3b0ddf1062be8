<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_selecao_empresas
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_selecao_empresas))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelecionaEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTiraSelecaoEmpresas = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupSelecionaEmpresas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupTiraSelecaoEmpresas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlSelecaoEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSelecaoEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupEmpresas = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemGrdEmpresas = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlSelecaoEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSelecaoEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemGrdEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnGravar, Me.btnVoltar, Me.btnSelecionaEmpresas, Me.btnTiraSelecaoEmpresas})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(496, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 3
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnSelecionaEmpresas
        '
        Me.btnSelecionaEmpresas.Caption = "Habilitar Todas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnSelecionaEmpresas.Glyph = CType(resources.GetObject("btnSelecionaEmpresas.Glyph"), System.Drawing.Image)
        Me.btnSelecionaEmpresas.Id = 4
        Me.btnSelecionaEmpresas.LargeGlyph = CType(resources.GetObject("btnSelecionaEmpresas.LargeGlyph"), System.Drawing.Image)
        Me.btnSelecionaEmpresas.Name = "btnSelecionaEmpresas"
        ToolTipTitleItem9.Text = "Seleciona Empresas"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Seleciona todas as empresas que não estivem selecionadas na lista."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem9)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem10)
        Me.btnSelecionaEmpresas.SuperTip = SuperToolTip3
        '
        'btnTiraSelecaoEmpresas
        '
        Me.btnTiraSelecaoEmpresas.Caption = "Desabilitar Todas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnTiraSelecaoEmpresas.Glyph = CType(resources.GetObject("btnTiraSelecaoEmpresas.Glyph"), System.Drawing.Image)
        Me.btnTiraSelecaoEmpresas.Id = 5
        Me.btnTiraSelecaoEmpresas.LargeGlyph = CType(resources.GetObject("btnTiraSelecaoEmpresas.LargeGlyph"), System.Drawing.Image)
        Me.btnTiraSelecaoEmpresas.Name = "btnTiraSelecaoEmpresas"
        ToolTipTitleItem11.Text = "Tira Selecão das Empresas"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Retira a seleção de todas as empresas que estiverem selecionadas na lista."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem11)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem12)
        Me.btnTiraSelecaoEmpresas.SuperTip = SuperToolTip4
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpGroupSelecionaEmpresas, Me.rpGroupTiraSelecaoEmpresas, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'rpGroupSelecionaEmpresas
        '
        Me.rpGroupSelecionaEmpresas.AllowTextClipping = False
        Me.rpGroupSelecionaEmpresas.ItemLinks.Add(Me.btnSelecionaEmpresas)
        Me.rpGroupSelecionaEmpresas.Name = "rpGroupSelecionaEmpresas"
        Me.rpGroupSelecionaEmpresas.ShowCaptionButton = False
        '
        'rpGroupTiraSelecaoEmpresas
        '
        Me.rpGroupTiraSelecaoEmpresas.AllowTextClipping = False
        Me.rpGroupTiraSelecaoEmpresas.ItemLinks.Add(Me.btnTiraSelecaoEmpresas)
        Me.rpGroupTiraSelecaoEmpresas.Name = "rpGroupTiraSelecaoEmpresas"
        Me.rpGroupTiraSelecaoEmpresas.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 460)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(496, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdControlSelecaoEmpresas)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.layoutControlGroupEmpresas
        Me.LayoutControl1.Size = New System.Drawing.Size(496, 345)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlSelecaoEmpresas
        '
        Me.grdControlSelecaoEmpresas.Location = New System.Drawing.Point(2, 2)
        Me.grdControlSelecaoEmpresas.MainView = Me.grdViewSelecaoEmpresas
        Me.grdControlSelecaoEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlSelecaoEmpresas.Name = "grdControlSelecaoEmpresas"
        Me.grdControlSelecaoEmpresas.Size = New System.Drawing.Size(492, 341)
        Me.grdControlSelecaoEmpresas.TabIndex = 4
        Me.grdControlSelecaoEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSelecaoEmpresas})
        '
        'grdViewSelecaoEmpresas
        '
        Me.grdViewSelecaoEmpresas.GridControl = Me.grdControlSelecaoEmpresas
        Me.grdViewSelecaoEmpresas.Name = "grdViewSelecaoEmpresas"
        Me.grdViewSelecaoEmpresas.OptionsView.ShowGroupPanel = False
        '
        'layoutControlGroupEmpresas
        '
        Me.layoutControlGroupEmpresas.CustomizationFormText = "layoutControlGroupEmpresas"
        Me.layoutControlGroupEmpresas.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroupEmpresas.GroupBordersVisible = False
        Me.layoutControlGroupEmpresas.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItemGrdEmpresas})
        Me.layoutControlGroupEmpresas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupEmpresas.Name = "layoutControlGroupEmpresas"
        Me.layoutControlGroupEmpresas.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.layoutControlGroupEmpresas.Size = New System.Drawing.Size(496, 345)
        Me.layoutControlGroupEmpresas.Text = "layoutControlGroupEmpresas"
        Me.layoutControlGroupEmpresas.TextVisible = False
        '
        'layoutControlItemGrdEmpresas
        '
        Me.layoutControlItemGrdEmpresas.Control = Me.grdControlSelecaoEmpresas
        Me.layoutControlItemGrdEmpresas.CustomizationFormText = "layoutControlItemGrdEmpresas"
        Me.layoutControlItemGrdEmpresas.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItemGrdEmpresas.Name = "layoutControlItemGrdEmpresas"
        Me.layoutControlItemGrdEmpresas.Size = New System.Drawing.Size(496, 345)
        Me.layoutControlItemGrdEmpresas.Text = "layoutControlItemGrdEmpresas"
        Me.layoutControlItemGrdEmpresas.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItemGrdEmpresas.TextToControlDistance = 0
        Me.layoutControlItemGrdEmpresas.TextVisible = False
        '
        'frm_selecao_empresas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 485)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_selecao_empresas"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleção de Empresas"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlSelecaoEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSelecaoEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroupEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItemGrdEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlSelecaoEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSelecaoEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layoutControlGroupEmpresas As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutControlItemGrdEmpresas As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnSelecionaEmpresas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiraSelecaoEmpresas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupSelecionaEmpresas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupTiraSelecaoEmpresas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
End Class
