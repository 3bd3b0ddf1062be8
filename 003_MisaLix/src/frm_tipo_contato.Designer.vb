<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_tipo_contato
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_tipo_contato))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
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
        Me.Tab_Tipo_Contato = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Historico_Excluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Aba_Cargo_Empresa = New DevExpress.XtraTab.XtraTabPage()
        Me.grpControlTipoContato = New DevExpress.XtraEditors.GroupControl()
        Me.btnGravaContato = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescricaoTipoContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoTipoContato = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricaoTipoContato = New DevExpress.XtraEditors.LabelControl()
        Me.grpControlListaTipoContato = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlTipoContato = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTipoContato = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Tipo_Contato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Tipo_Contato.SuspendLayout()
        Me.Aba_Historico_Excluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Cargo_Empresa.SuspendLayout()
        CType(Me.grpControlTipoContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlTipoContato.SuspendLayout()
        CType(Me.txtDescricaoTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlListaTipoContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlListaTipoContato.SuspendLayout()
        CType(Me.grdControlTipoContato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTipoContato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.btnVoltarExcluido, Me.BarStaticItem2, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 10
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Excluído"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 6
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "| Del = Excluir cargos empresa da lista."
        Me.BarStaticItem2.Id = 7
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
        'Tab_Tipo_Contato
        '
        Me.Tab_Tipo_Contato.Location = New System.Drawing.Point(0, 116)
        Me.Tab_Tipo_Contato.Name = "Tab_Tipo_Contato"
        Me.Tab_Tipo_Contato.SelectedTabPage = Me.Aba_Historico_Excluido
        Me.Tab_Tipo_Contato.Size = New System.Drawing.Size(609, 397)
        Me.Tab_Tipo_Contato.TabIndex = 2
        Me.Tab_Tipo_Contato.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Cargo_Empresa, Me.Aba_Historico_Excluido})
        '
        'Aba_Historico_Excluido
        '
        Me.Aba_Historico_Excluido.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico_Excluido.Name = "Aba_Historico_Excluido"
        Me.Aba_Historico_Excluido.Size = New System.Drawing.Size(603, 369)
        Me.Aba_Historico_Excluido.Text = "Histórico/ Excluído"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(3, 3)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(600, 360)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        Me.grdViewHistorico.OptionsView.ShowGroupPanel = False
        '
        'Aba_Cargo_Empresa
        '
        Me.Aba_Cargo_Empresa.Controls.Add(Me.grpControlTipoContato)
        Me.Aba_Cargo_Empresa.Controls.Add(Me.grpControlListaTipoContato)
        Me.Aba_Cargo_Empresa.Name = "Aba_Cargo_Empresa"
        Me.Aba_Cargo_Empresa.Size = New System.Drawing.Size(603, 369)
        Me.Aba_Cargo_Empresa.Text = "Cargo Empresa"
        '
        'grpControlTipoContato
        '
        Me.grpControlTipoContato.Controls.Add(Me.btnGravaContato)
        Me.grpControlTipoContato.Controls.Add(Me.txtDescricaoTipoContato)
        Me.grpControlTipoContato.Controls.Add(Me.txtCodigoTipoContato)
        Me.grpControlTipoContato.Controls.Add(Me.lblDescricaoTipoContato)
        Me.grpControlTipoContato.Location = New System.Drawing.Point(3, 3)
        Me.grpControlTipoContato.Name = "grpControlTipoContato"
        Me.grpControlTipoContato.ShowCaption = False
        Me.grpControlTipoContato.Size = New System.Drawing.Size(597, 52)
        Me.grpControlTipoContato.TabIndex = 31
        '
        'btnGravaContato
        '
        Me.btnGravaContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravaContato.Appearance.Options.UseFont = True
        Me.btnGravaContato.Image = CType(resources.GetObject("btnGravaContato.Image"), System.Drawing.Image)
        Me.btnGravaContato.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGravaContato.Location = New System.Drawing.Point(556, 24)
        Me.btnGravaContato.Name = "btnGravaContato"
        Me.btnGravaContato.Size = New System.Drawing.Size(34, 23)
        Me.btnGravaContato.TabIndex = 28
        '
        'txtDescricaoTipoContato
        '
        Me.txtDescricaoTipoContato.Location = New System.Drawing.Point(5, 27)
        Me.txtDescricaoTipoContato.MenuManager = Me.RibbonControl1
        Me.txtDescricaoTipoContato.Name = "txtDescricaoTipoContato"
        Me.txtDescricaoTipoContato.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoTipoContato.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoTipoContato.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoTipoContato.Properties.MaxLength = 100
        Me.txtDescricaoTipoContato.Size = New System.Drawing.Size(545, 20)
        Me.txtDescricaoTipoContato.TabIndex = 2
        '
        'txtCodigoTipoContato
        '
        Me.txtCodigoTipoContato.Location = New System.Drawing.Point(511, 5)
        Me.txtCodigoTipoContato.MenuManager = Me.RibbonControl1
        Me.txtCodigoTipoContato.Name = "txtCodigoTipoContato"
        Me.txtCodigoTipoContato.Size = New System.Drawing.Size(39, 20)
        Me.txtCodigoTipoContato.TabIndex = 29
        Me.txtCodigoTipoContato.Visible = False
        '
        'lblDescricaoTipoContato
        '
        Me.lblDescricaoTipoContato.Location = New System.Drawing.Point(8, 8)
        Me.lblDescricaoTipoContato.Name = "lblDescricaoTipoContato"
        Me.lblDescricaoTipoContato.Size = New System.Drawing.Size(78, 13)
        Me.lblDescricaoTipoContato.TabIndex = 1
        Me.lblDescricaoTipoContato.Text = "Descrição Cargo"
        '
        'grpControlListaTipoContato
        '
        Me.grpControlListaTipoContato.Controls.Add(Me.grdControlTipoContato)
        Me.grpControlListaTipoContato.Location = New System.Drawing.Point(3, 58)
        Me.grpControlListaTipoContato.Name = "grpControlListaTipoContato"
        Me.grpControlListaTipoContato.Size = New System.Drawing.Size(597, 308)
        Me.grpControlListaTipoContato.TabIndex = 30
        Me.grpControlListaTipoContato.Text = "Lista de Cargos Empresa"
        '
        'grdControlTipoContato
        '
        Me.grdControlTipoContato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlTipoContato.Location = New System.Drawing.Point(2, 21)
        Me.grdControlTipoContato.MainView = Me.grdViewTipoContato
        Me.grdControlTipoContato.MenuManager = Me.RibbonControl1
        Me.grdControlTipoContato.Name = "grdControlTipoContato"
        Me.grdControlTipoContato.Size = New System.Drawing.Size(593, 285)
        Me.grdControlTipoContato.TabIndex = 0
        Me.grdControlTipoContato.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTipoContato})
        '
        'grdViewTipoContato
        '
        Me.grdViewTipoContato.GridControl = Me.grdControlTipoContato
        Me.grdViewTipoContato.Name = "grdViewTipoContato"
        Me.grdViewTipoContato.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_tipo_contato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 541)
        Me.Controls.Add(Me.Tab_Tipo_Contato)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_tipo_contato"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cargo Empresa"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Tipo_Contato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Tipo_Contato.ResumeLayout(False)
        Me.Aba_Historico_Excluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Cargo_Empresa.ResumeLayout(False)
        CType(Me.grpControlTipoContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlTipoContato.ResumeLayout(False)
        Me.grpControlTipoContato.PerformLayout()
        CType(Me.txtDescricaoTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoTipoContato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlListaTipoContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlListaTipoContato.ResumeLayout(False)
        CType(Me.grdControlTipoContato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTipoContato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents Tab_Tipo_Contato As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Cargo_Empresa As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtDescricaoTipoContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescricaoTipoContato As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdControlTipoContato As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTipoContato As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Aba_Historico_Excluido As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnGravaContato As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents txtCodigoTipoContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnVoltarExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grpControlTipoContato As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpControlListaTipoContato As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
