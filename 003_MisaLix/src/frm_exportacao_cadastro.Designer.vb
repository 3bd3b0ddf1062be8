<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_exportacao_cadastro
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_exportacao_cadastro))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnExportarCadastro = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnHabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.tab_Geral = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Exportacao = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlEmpresas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewEmpresas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCadastros = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCadastros = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab_Geral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Geral.SuspendLayout()
        Me.Aba_Exportacao.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCadastros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCadastros, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnExportarCadastro, Me.BarStaticItem1, Me.btnHabilitarTodos, Me.btnDesabilitarTodos, Me.btnVoltar, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(774, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnExportarCadastro
        '
        Me.btnExportarCadastro.Caption = "Exportação" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnExportarCadastro.Glyph = CType(resources.GetObject("btnExportarCadastro.Glyph"), System.Drawing.Image)
        Me.btnExportarCadastro.Id = 1
        Me.btnExportarCadastro.LargeGlyph = CType(resources.GetObject("btnExportarCadastro.LargeGlyph"), System.Drawing.Image)
        Me.btnExportarCadastro.Name = "btnExportarCadastro"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 2
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnHabilitarTodos
        '
        Me.btnHabilitarTodos.Caption = "Habilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnHabilitarTodos.Glyph = CType(resources.GetObject("btnHabilitarTodos.Glyph"), System.Drawing.Image)
        Me.btnHabilitarTodos.Id = 3
        Me.btnHabilitarTodos.LargeGlyph = CType(resources.GetObject("btnHabilitarTodos.LargeGlyph"), System.Drawing.Image)
        Me.btnHabilitarTodos.Name = "btnHabilitarTodos"
        '
        'btnDesabilitarTodos
        '
        Me.btnDesabilitarTodos.Caption = "Desabilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnDesabilitarTodos.Glyph = CType(resources.GetObject("btnDesabilitarTodos.Glyph"), System.Drawing.Image)
        Me.btnDesabilitarTodos.Id = 4
        Me.btnDesabilitarTodos.LargeGlyph = CType(resources.GetObject("btnDesabilitarTodos.LargeGlyph"), System.Drawing.Image)
        Me.btnDesabilitarTodos.Name = "btnDesabilitarTodos"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnExportarCadastro)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnHabilitarTodos)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnDesabilitarTodos)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 507)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(774, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'tab_Geral
        '
        Me.tab_Geral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_Geral.Location = New System.Drawing.Point(0, 115)
        Me.tab_Geral.Name = "tab_Geral"
        Me.tab_Geral.SelectedTabPage = Me.Aba_Exportacao
        Me.tab_Geral.Size = New System.Drawing.Size(774, 392)
        Me.tab_Geral.TabIndex = 2
        Me.tab_Geral.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Exportacao, Me.Aba_Historico})
        '
        'Aba_Exportacao
        '
        Me.Aba_Exportacao.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Exportacao.Appearance.Header.Options.UseFont = True
        Me.Aba_Exportacao.Controls.Add(Me.LayoutControl1)
        Me.Aba_Exportacao.Image = CType(resources.GetObject("Aba_Exportacao.Image"), System.Drawing.Image)
        Me.Aba_Exportacao.Name = "Aba_Exportacao"
        Me.Aba_Exportacao.Size = New System.Drawing.Size(768, 361)
        Me.Aba_Exportacao.Text = "Exportação"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.grdControlEmpresas)
        Me.LayoutControl1.Controls.Add(Me.grdControlCadastros)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(768, 361)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlEmpresas
        '
        Me.grdControlEmpresas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlEmpresas.Location = New System.Drawing.Point(425, 18)
        Me.grdControlEmpresas.MainView = Me.grdViewEmpresas
        Me.grdControlEmpresas.MenuManager = Me.RibbonControl1
        Me.grdControlEmpresas.Name = "grdControlEmpresas"
        Me.grdControlEmpresas.Size = New System.Drawing.Size(341, 341)
        Me.grdControlEmpresas.TabIndex = 4
        Me.grdControlEmpresas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewEmpresas})
        '
        'grdViewEmpresas
        '
        Me.grdViewEmpresas.GridControl = Me.grdControlEmpresas
        Me.grdViewEmpresas.Name = "grdViewEmpresas"
        '
        'grdControlCadastros
        '
        Me.grdControlCadastros.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdControlCadastros.Location = New System.Drawing.Point(2, 18)
        Me.grdControlCadastros.MainView = Me.grdViewCadastros
        Me.grdControlCadastros.MenuManager = Me.RibbonControl1
        Me.grdControlCadastros.Name = "grdControlCadastros"
        Me.grdControlCadastros.Size = New System.Drawing.Size(419, 341)
        Me.grdControlCadastros.TabIndex = 0
        Me.grdControlCadastros.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCadastros})
        '
        'grdViewCadastros
        '
        Me.grdViewCadastros.GridControl = Me.grdControlCadastros
        Me.grdViewCadastros.Name = "grdViewCadastros"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(768, 361)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlCadastros
        Me.LayoutControlItem1.CustomizationFormText = "Cadastros"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(423, 361)
        Me.LayoutControlItem1.Text = "Cadastros"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.grdControlEmpresas
        Me.LayoutControlItem2.CustomizationFormText = "Empresas"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(423, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(345, 361)
        Me.LayoutControlItem2.Text = "Empresas"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Historico.Appearance.Header.Options.UseFont = True
        Me.Aba_Historico.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico.Image = CType(resources.GetObject("Aba_Historico.Image"), System.Drawing.Image)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(768, 361)
        Me.Aba_Historico.Text = "Histórico"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(768, 361)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 6
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_exportacao_cadastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(774, 532)
        Me.Controls.Add(Me.tab_Geral)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_exportacao_cadastro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportação de Cadastro"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab_Geral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Geral.ResumeLayout(False)
        Me.Aba_Exportacao.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewEmpresas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCadastros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCadastros, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnExportarCadastro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents tab_Geral As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Exportacao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Aba_Historico As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents grdControlEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlCadastros As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCadastros As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnHabilitarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesabilitarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
