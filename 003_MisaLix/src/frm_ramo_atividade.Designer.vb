<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_ramo_atividade
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ramo_atividade))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.Tab_Ramo_Atividade = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Ramo_Atividade = New DevExpress.XtraTab.XtraTabPage()
        Me.grpControlRamoAtividade = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlRamoAtividade = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRamoAtividade = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlDescricaoAtividade = New DevExpress.XtraEditors.GroupControl()
        Me.btnGravaRamoAtividade = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRamoAtividade = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoRamoAtividade = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescricaoRamoAtividade = New DevExpress.XtraEditors.TextEdit()
        Me.Aba_Historico_Excluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Ramo_Atividade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Ramo_Atividade.SuspendLayout()
        Me.Aba_Ramo_Atividade.SuspendLayout()
        CType(Me.grpControlRamoAtividade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlRamoAtividade.SuspendLayout()
        CType(Me.grdControlRamoAtividade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRamoAtividade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlDescricaoAtividade, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlDescricaoAtividade.SuspendLayout()
        CType(Me.txtCodigoRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico_Excluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluido, Me.btnVoltar, Me.btnVoltarExcluido, Me.BarStaticItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 9
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(609, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gw"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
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
        'btnExcluido
        '
        Me.btnExcluido.Caption = "Excluir (F8)"
        Me.btnExcluido.Glyph = CType(resources.GetObject("btnExcluido.Glyph"), System.Drawing.Image)
        Me.btnExcluido.Id = 4
        Me.btnExcluido.LargeGlyph = CType(resources.GetObject("btnExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluido.Name = "btnExcluido"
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
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "| Del = Excluir ramo de atividade da lista"
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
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
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluido)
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 527)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(609, 25)
        '
        'Tab_Ramo_Atividade
        '
        Me.Tab_Ramo_Atividade.Location = New System.Drawing.Point(0, 112)
        Me.Tab_Ramo_Atividade.Name = "Tab_Ramo_Atividade"
        Me.Tab_Ramo_Atividade.SelectedTabPage = Me.Aba_Ramo_Atividade
        Me.Tab_Ramo_Atividade.Size = New System.Drawing.Size(609, 415)
        Me.Tab_Ramo_Atividade.TabIndex = 2
        Me.Tab_Ramo_Atividade.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Ramo_Atividade, Me.Aba_Historico_Excluido})
        '
        'Aba_Ramo_Atividade
        '
        Me.Aba_Ramo_Atividade.Controls.Add(Me.grpControlRamoAtividade)
        Me.Aba_Ramo_Atividade.Controls.Add(Me.grpControlDescricaoAtividade)
        Me.Aba_Ramo_Atividade.Name = "Aba_Ramo_Atividade"
        Me.Aba_Ramo_Atividade.Size = New System.Drawing.Size(603, 387)
        Me.Aba_Ramo_Atividade.Text = "Ramo Atividade"
        '
        'grpControlRamoAtividade
        '
        Me.grpControlRamoAtividade.Controls.Add(Me.grdControlRamoAtividade)
        Me.grpControlRamoAtividade.Location = New System.Drawing.Point(3, 57)
        Me.grpControlRamoAtividade.Name = "grpControlRamoAtividade"
        Me.grpControlRamoAtividade.ShowCaption = False
        Me.grpControlRamoAtividade.Size = New System.Drawing.Size(597, 327)
        Me.grpControlRamoAtividade.TabIndex = 5
        Me.grpControlRamoAtividade.Text = "Ramo Atividade"
        '
        'grdControlRamoAtividade
        '
        Me.grdControlRamoAtividade.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlRamoAtividade.Location = New System.Drawing.Point(2, 2)
        Me.grdControlRamoAtividade.MainView = Me.grdViewRamoAtividade
        Me.grdControlRamoAtividade.MenuManager = Me.RibbonControl1
        Me.grdControlRamoAtividade.Name = "grdControlRamoAtividade"
        Me.grdControlRamoAtividade.Size = New System.Drawing.Size(593, 323)
        Me.grdControlRamoAtividade.TabIndex = 0
        Me.grdControlRamoAtividade.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRamoAtividade})
        '
        'grdViewRamoAtividade
        '
        Me.grdViewRamoAtividade.GridControl = Me.grdControlRamoAtividade
        Me.grdViewRamoAtividade.Name = "grdViewRamoAtividade"
        Me.grdViewRamoAtividade.OptionsView.ShowGroupPanel = False
        '
        'grpControlDescricaoAtividade
        '
        Me.grpControlDescricaoAtividade.Controls.Add(Me.btnGravaRamoAtividade)
        Me.grpControlDescricaoAtividade.Controls.Add(Me.lblRamoAtividade)
        Me.grpControlDescricaoAtividade.Controls.Add(Me.txtCodigoRamoAtividade)
        Me.grpControlDescricaoAtividade.Controls.Add(Me.txtDescricaoRamoAtividade)
        Me.grpControlDescricaoAtividade.Location = New System.Drawing.Point(3, 3)
        Me.grpControlDescricaoAtividade.Name = "grpControlDescricaoAtividade"
        Me.grpControlDescricaoAtividade.ShowCaption = False
        Me.grpControlDescricaoAtividade.Size = New System.Drawing.Size(597, 51)
        Me.grpControlDescricaoAtividade.TabIndex = 5
        Me.grpControlDescricaoAtividade.Text = "Descrição Ramo Atividade"
        '
        'btnGravaRamoAtividade
        '
        Me.btnGravaRamoAtividade.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGravaRamoAtividade.Appearance.Options.UseFont = True
        Me.btnGravaRamoAtividade.Image = CType(resources.GetObject("btnGravaRamoAtividade.Image"), System.Drawing.Image)
        Me.btnGravaRamoAtividade.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.btnGravaRamoAtividade.Location = New System.Drawing.Point(558, 21)
        Me.btnGravaRamoAtividade.Name = "btnGravaRamoAtividade"
        Me.btnGravaRamoAtividade.Size = New System.Drawing.Size(34, 23)
        Me.btnGravaRamoAtividade.TabIndex = 29
        '
        'lblRamoAtividade
        '
        Me.lblRamoAtividade.Location = New System.Drawing.Point(5, 5)
        Me.lblRamoAtividade.Name = "lblRamoAtividade"
        Me.lblRamoAtividade.Size = New System.Drawing.Size(127, 13)
        Me.lblRamoAtividade.TabIndex = 3
        Me.lblRamoAtividade.Text = "Descrição Ramo Atividade "
        '
        'txtCodigoRamoAtividade
        '
        Me.txtCodigoRamoAtividade.Location = New System.Drawing.Point(205, 2)
        Me.txtCodigoRamoAtividade.MenuManager = Me.RibbonControl1
        Me.txtCodigoRamoAtividade.Name = "txtCodigoRamoAtividade"
        Me.txtCodigoRamoAtividade.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoRamoAtividade.TabIndex = 1
        Me.txtCodigoRamoAtividade.Visible = False
        '
        'txtDescricaoRamoAtividade
        '
        Me.txtDescricaoRamoAtividade.Location = New System.Drawing.Point(5, 24)
        Me.txtDescricaoRamoAtividade.MenuManager = Me.RibbonControl1
        Me.txtDescricaoRamoAtividade.Name = "txtDescricaoRamoAtividade"
        Me.txtDescricaoRamoAtividade.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoRamoAtividade.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoRamoAtividade.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoRamoAtividade.Properties.MaxLength = 100
        Me.txtDescricaoRamoAtividade.Size = New System.Drawing.Size(547, 20)
        Me.txtDescricaoRamoAtividade.TabIndex = 2
        '
        'Aba_Historico_Excluido
        '
        Me.Aba_Historico_Excluido.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico_Excluido.Name = "Aba_Historico_Excluido"
        Me.Aba_Historico_Excluido.Size = New System.Drawing.Size(603, 387)
        Me.Aba_Historico_Excluido.Text = "Histórico/ Excluído"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlHistorico.Location = New System.Drawing.Point(0, 0)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(603, 387)
        Me.grdControlHistorico.TabIndex = 2
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        Me.grdViewHistorico.OptionsView.ShowGroupPanel = False
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 8
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_ramo_atividade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 552)
        Me.Controls.Add(Me.Tab_Ramo_Atividade)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_ramo_atividade"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ramo Atividade"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Ramo_Atividade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Ramo_Atividade.ResumeLayout(False)
        Me.Aba_Ramo_Atividade.ResumeLayout(False)
        CType(Me.grpControlRamoAtividade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlRamoAtividade.ResumeLayout(False)
        CType(Me.grdControlRamoAtividade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRamoAtividade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlDescricaoAtividade, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlDescricaoAtividade.ResumeLayout(False)
        Me.grpControlDescricaoAtividade.PerformLayout()
        CType(Me.txtCodigoRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico_Excluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltarExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents Tab_Ramo_Atividade As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Ramo_Atividade As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblRamoAtividade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoRamoAtividade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoRamoAtividade As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdControlRamoAtividade As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewRamoAtividade As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Aba_Historico_Excluido As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnGravaRamoAtividade As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grpControlRamoAtividade As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpControlDescricaoAtividade As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
