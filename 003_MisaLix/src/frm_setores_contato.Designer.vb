<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_setores_contato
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_setores_contato))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tabSetorContatos = New DevExpress.XtraTab.XtraTabControl()
        Me.tab_Setor = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSetoresContato = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSetoresContato = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtCodigoSetor = New DevExpress.XtraEditors.TextEdit()
        Me.txtSetorEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravaSetor = New DevExpress.XtraEditors.SimpleButton()
        Me.tab_HistoricoExcluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSetorContatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSetorContatos.SuspendLayout()
        Me.tab_Setor.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.grdControlSetoresContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSetoresContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtCodigoSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSetorEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_HistoricoExcluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.BarButtonItem4, Me.btnVoltar, Me.btnVoltarExcluido, Me.BarStaticItem2, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 11
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(609, 115)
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
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 3
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "BarButtonItem4"
        Me.BarButtonItem4.Id = 5
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 6
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Excluido"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 8
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "| Del = Exclui o setor de contato da lista."
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup5, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltarExcluido)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Visible = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 516)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(609, 25)
        '
        'tabSetorContatos
        '
        Me.tabSetorContatos.Location = New System.Drawing.Point(0, 115)
        Me.tabSetorContatos.Name = "tabSetorContatos"
        Me.tabSetorContatos.SelectedTabPage = Me.tab_Setor
        Me.tabSetorContatos.Size = New System.Drawing.Size(609, 400)
        Me.tabSetorContatos.TabIndex = 2
        Me.tabSetorContatos.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tab_Setor, Me.tab_HistoricoExcluido})
        '
        'tab_Setor
        '
        Me.tab_Setor.Controls.Add(Me.GroupControl2)
        Me.tab_Setor.Controls.Add(Me.GroupControl1)
        Me.tab_Setor.Name = "tab_Setor"
        Me.tab_Setor.Size = New System.Drawing.Size(603, 372)
        Me.tab_Setor.Text = "Setor"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.grdControlSetoresContato)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 58)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(597, 311)
        Me.GroupControl2.TabIndex = 32
        Me.GroupControl2.Text = "Lista Setores "
        '
        'grdControlSetoresContato
        '
        Me.grdControlSetoresContato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSetoresContato.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSetoresContato.MainView = Me.grdViewSetoresContato
        Me.grdControlSetoresContato.MenuManager = Me.RibbonControl1
        Me.grdControlSetoresContato.Name = "grdControlSetoresContato"
        Me.grdControlSetoresContato.Size = New System.Drawing.Size(593, 288)
        Me.grdControlSetoresContato.TabIndex = 1
        Me.grdControlSetoresContato.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSetoresContato})
        '
        'grdViewSetoresContato
        '
        Me.grdViewSetoresContato.GridControl = Me.grdControlSetoresContato
        Me.grdViewSetoresContato.Name = "grdViewSetoresContato"
        Me.grdViewSetoresContato.OptionsView.ShowGroupPanel = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtCodigoSetor)
        Me.GroupControl1.Controls.Add(Me.txtSetorEmpresa)
        Me.GroupControl1.Controls.Add(Me.btnGravaSetor)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(597, 52)
        Me.GroupControl1.TabIndex = 31
        Me.GroupControl1.Text = "Setor Exemplo( Financeiro, Contabil, Administrativo)"
        '
        'txtCodigoSetor
        '
        Me.txtCodigoSetor.EnterMoveNextControl = True
        Me.txtCodigoSetor.Location = New System.Drawing.Point(590, 24)
        Me.txtCodigoSetor.MenuManager = Me.RibbonControl1
        Me.txtCodigoSetor.Name = "txtCodigoSetor"
        Me.txtCodigoSetor.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigoSetor.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigoSetor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoSetor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoSetor.Properties.ReadOnly = True
        Me.txtCodigoSetor.Size = New System.Drawing.Size(33, 20)
        Me.txtCodigoSetor.TabIndex = 0
        Me.txtCodigoSetor.Visible = False
        '
        'txtSetorEmpresa
        '
        Me.txtSetorEmpresa.Location = New System.Drawing.Point(5, 24)
        Me.txtSetorEmpresa.MenuManager = Me.RibbonControl1
        Me.txtSetorEmpresa.Name = "txtSetorEmpresa"
        Me.txtSetorEmpresa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSetorEmpresa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSetorEmpresa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSetorEmpresa.Size = New System.Drawing.Size(550, 20)
        Me.txtSetorEmpresa.TabIndex = 3
        '
        'btnGravaSetor
        '
        Me.btnGravaSetor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravaSetor.Appearance.Options.UseFont = True
        Me.btnGravaSetor.Image = CType(resources.GetObject("btnGravaSetor.Image"), System.Drawing.Image)
        Me.btnGravaSetor.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravaSetor.Location = New System.Drawing.Point(561, 24)
        Me.btnGravaSetor.Name = "btnGravaSetor"
        Me.btnGravaSetor.Size = New System.Drawing.Size(30, 23)
        Me.btnGravaSetor.TabIndex = 29
        '
        'tab_HistoricoExcluido
        '
        Me.tab_HistoricoExcluido.Controls.Add(Me.grdControlHistorico)
        Me.tab_HistoricoExcluido.Name = "tab_HistoricoExcluido"
        Me.tab_HistoricoExcluido.Size = New System.Drawing.Size(603, 372)
        Me.tab_HistoricoExcluido.Text = "Hístorico/ Excluído"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(3, 3)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(597, 361)
        Me.grdControlHistorico.TabIndex = 2
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        Me.grdViewHistorico.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 10
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_setores_contato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 541)
        Me.Controls.Add(Me.tabSetorContatos)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_setores_contato"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setores de Contato"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSetorContatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSetorContatos.ResumeLayout(False)
        Me.tab_Setor.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.grdControlSetoresContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSetoresContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtCodigoSetor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSetorEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_HistoricoExcluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tabSetorContatos As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tab_Setor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tab_HistoricoExcluido As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtSetorEmpresa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoSetor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlSetoresContato As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSetoresContato As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnVoltarExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravaSetor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
