<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cadastro_observacao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_observacao))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroSubGrupo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltardoExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupCadastroSubGrupo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltarExcluido = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Tab_Observacoes = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Observacoes = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.btnAdicionaObservacao = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigo = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoObservacao = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoObservacao = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlObservacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewObservacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlObsSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewObsSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Aba_Historico = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tab_Observacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Observacoes.SuspendLayout()
        Me.Aba_Observacoes.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtDescricaoObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.grdControlObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewObservacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.grdControlObsSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewObsSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Historico.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnGravar, Me.btnVoltar, Me.BarStaticItem1, Me.btnNovo, Me.btnCadastroSubGrupo, Me.btnVoltardoExcluido, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(819, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 1
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 2
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 4
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnCadastroSubGrupo
        '
        Me.btnCadastroSubGrupo.Caption = "Cadastro de SubGrupo"
        Me.btnCadastroSubGrupo.Glyph = CType(resources.GetObject("btnCadastroSubGrupo.Glyph"), System.Drawing.Image)
        Me.btnCadastroSubGrupo.Id = 5
        Me.btnCadastroSubGrupo.LargeGlyph = CType(resources.GetObject("btnCadastroSubGrupo.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroSubGrupo.Name = "btnCadastroSubGrupo"
        '
        'btnVoltardoExcluido
        '
        Me.btnVoltardoExcluido.Caption = "Voltar do Excluído"
        Me.btnVoltardoExcluido.Glyph = CType(resources.GetObject("btnVoltardoExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltardoExcluido.Id = 6
        Me.btnVoltardoExcluido.LargeGlyph = CType(resources.GetObject("btnVoltardoExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltardoExcluido.Name = "btnVoltardoExcluido"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupNovo, Me.rpGroupGravar, Me.rpGroupCadastroSubGrupo, Me.rpGroupVoltarExcluido, Me.rpGroupVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpGroupNovo
        '
        Me.rpGroupNovo.AllowTextClipping = False
        Me.rpGroupNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpGroupNovo.Name = "rpGroupNovo"
        Me.rpGroupNovo.ShowCaptionButton = False
        '
        'rpGroupGravar
        '
        Me.rpGroupGravar.AllowTextClipping = False
        Me.rpGroupGravar.ItemLinks.Add(Me.btnGravar)
        Me.rpGroupGravar.Name = "rpGroupGravar"
        Me.rpGroupGravar.ShowCaptionButton = False
        '
        'rpGroupCadastroSubGrupo
        '
        Me.rpGroupCadastroSubGrupo.AllowTextClipping = False
        Me.rpGroupCadastroSubGrupo.ItemLinks.Add(Me.btnCadastroSubGrupo)
        Me.rpGroupCadastroSubGrupo.Name = "rpGroupCadastroSubGrupo"
        Me.rpGroupCadastroSubGrupo.ShowCaptionButton = False
        '
        'rpGroupVoltarExcluido
        '
        Me.rpGroupVoltarExcluido.AllowTextClipping = False
        Me.rpGroupVoltarExcluido.ItemLinks.Add(Me.btnVoltardoExcluido)
        Me.rpGroupVoltarExcluido.Name = "rpGroupVoltarExcluido"
        Me.rpGroupVoltarExcluido.ShowCaptionButton = False
        Me.rpGroupVoltarExcluido.Visible = False
        '
        'rpGroupVoltar
        '
        Me.rpGroupVoltar.AllowTextClipping = False
        Me.rpGroupVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpGroupVoltar.Name = "rpGroupVoltar"
        Me.rpGroupVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 538)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(819, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'Tab_Observacoes
        '
        Me.Tab_Observacoes.Location = New System.Drawing.Point(0, 115)
        Me.Tab_Observacoes.Name = "Tab_Observacoes"
        Me.Tab_Observacoes.SelectedTabPage = Me.Aba_Observacoes
        Me.Tab_Observacoes.Size = New System.Drawing.Size(822, 423)
        Me.Tab_Observacoes.TabIndex = 9
        Me.Tab_Observacoes.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Observacoes, Me.Aba_Historico})
        '
        'Aba_Observacoes
        '
        Me.Aba_Observacoes.Controls.Add(Me.GroupControl4)
        Me.Aba_Observacoes.Controls.Add(Me.GroupControl3)
        Me.Aba_Observacoes.Controls.Add(Me.GroupControl2)
        Me.Aba_Observacoes.Controls.Add(Me.GroupControl1)
        Me.Aba_Observacoes.Name = "Aba_Observacoes"
        Me.Aba_Observacoes.Size = New System.Drawing.Size(816, 395)
        Me.Aba_Observacoes.Text = "Observações"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.btnAdicionaObservacao)
        Me.GroupControl4.Controls.Add(Me.lblDescricao)
        Me.GroupControl4.Controls.Add(Me.lblCodigo)
        Me.GroupControl4.Controls.Add(Me.txtDescricaoObservacao)
        Me.GroupControl4.Controls.Add(Me.txtCodigoObservacao)
        Me.GroupControl4.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(810, 73)
        Me.GroupControl4.TabIndex = 10
        Me.GroupControl4.Text = "Observação"
        '
        'btnAdicionaObservacao
        '
        Me.btnAdicionaObservacao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicionaObservacao.Appearance.Options.UseFont = True
        Me.btnAdicionaObservacao.Image = CType(resources.GetObject("btnAdicionaObservacao.Image"), System.Drawing.Image)
        Me.btnAdicionaObservacao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionaObservacao.Location = New System.Drawing.Point(584, 45)
        Me.btnAdicionaObservacao.Name = "btnAdicionaObservacao"
        Me.btnAdicionaObservacao.Size = New System.Drawing.Size(34, 23)
        Me.btnAdicionaObservacao.TabIndex = 28
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(111, 29)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(52, 13)
        Me.lblDescricao.TabIndex = 3
        Me.lblDescricao.Text = "Descrição*"
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(5, 29)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(39, 13)
        Me.lblCodigo.TabIndex = 2
        Me.lblCodigo.Text = "Código*"
        '
        'txtDescricaoObservacao
        '
        Me.txtDescricaoObservacao.Location = New System.Drawing.Point(111, 48)
        Me.txtDescricaoObservacao.MenuManager = Me.RibbonControl1
        Me.txtDescricaoObservacao.Name = "txtDescricaoObservacao"
        Me.txtDescricaoObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoObservacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoObservacao.Properties.MaxLength = 500
        Me.txtDescricaoObservacao.Size = New System.Drawing.Size(467, 20)
        Me.txtDescricaoObservacao.TabIndex = 1
        '
        'txtCodigoObservacao
        '
        Me.txtCodigoObservacao.EnterMoveNextControl = True
        Me.txtCodigoObservacao.Location = New System.Drawing.Point(5, 48)
        Me.txtCodigoObservacao.MenuManager = Me.RibbonControl1
        Me.txtCodigoObservacao.Name = "txtCodigoObservacao"
        Me.txtCodigoObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoObservacao.Properties.MaxLength = 10
        Me.txtCodigoObservacao.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoObservacao.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.grdControlObservacao)
        Me.GroupControl3.Location = New System.Drawing.Point(547, 80)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(266, 312)
        Me.GroupControl3.TabIndex = 9
        Me.GroupControl3.Text = "Todas Observações"
        '
        'grdControlObservacao
        '
        GridLevelNode1.RelationName = "Level1"
        Me.grdControlObservacao.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdControlObservacao.Location = New System.Drawing.Point(5, 24)
        Me.grdControlObservacao.MainView = Me.grdViewObservacao
        Me.grdControlObservacao.MenuManager = Me.RibbonControl1
        Me.grdControlObservacao.Name = "grdControlObservacao"
        Me.grdControlObservacao.Size = New System.Drawing.Size(256, 283)
        Me.grdControlObservacao.TabIndex = 1
        Me.grdControlObservacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewObservacao})
        '
        'grdViewObservacao
        '
        Me.grdViewObservacao.GridControl = Me.grdControlObservacao
        Me.grdViewObservacao.Name = "grdViewObservacao"
        Me.grdViewObservacao.OptionsView.ShowGroupPanel = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.grdControlObsSubGrupo)
        Me.GroupControl2.Location = New System.Drawing.Point(275, 80)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(266, 312)
        Me.GroupControl2.TabIndex = 8
        Me.GroupControl2.Text = "Observa - SubGrupo"
        '
        'grdControlObsSubGrupo
        '
        Me.grdControlObsSubGrupo.Location = New System.Drawing.Point(5, 24)
        Me.grdControlObsSubGrupo.MainView = Me.grdViewObsSubGrupo
        Me.grdControlObsSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlObsSubGrupo.Name = "grdControlObsSubGrupo"
        Me.grdControlObsSubGrupo.Size = New System.Drawing.Size(256, 284)
        Me.grdControlObsSubGrupo.TabIndex = 1
        Me.grdControlObsSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewObsSubGrupo})
        '
        'grdViewObsSubGrupo
        '
        Me.grdViewObsSubGrupo.GridControl = Me.grdControlObsSubGrupo
        Me.grdViewObsSubGrupo.Name = "grdViewObsSubGrupo"
        Me.grdViewObsSubGrupo.OptionsView.ShowGroupPanel = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.grdControlSubGrupo)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 80)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(266, 312)
        Me.GroupControl1.TabIndex = 7
        Me.GroupControl1.Text = "SubGrupo"
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(5, 24)
        Me.grdControlSubGrupo.MainView = Me.grdViewSubGrupo
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(256, 284)
        Me.grdControlSubGrupo.TabIndex = 10
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubGrupo})
        '
        'grdViewSubGrupo
        '
        Me.grdViewSubGrupo.GridControl = Me.grdControlSubGrupo
        Me.grdViewSubGrupo.Name = "grdViewSubGrupo"
        Me.grdViewSubGrupo.OptionsView.ShowGroupPanel = False
        '
        'Aba_Historico
        '
        Me.Aba_Historico.Controls.Add(Me.grdControlHistorico)
        Me.Aba_Historico.Name = "Aba_Historico"
        Me.Aba_Historico.Size = New System.Drawing.Size(816, 395)
        Me.Aba_Historico.Text = "Histórico/ Excluídos"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(3, 3)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(810, 389)
        Me.grdControlHistorico.TabIndex = 1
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
        Me.lblEmpresa.Id = 7
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_cadastro_observacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(819, 563)
        Me.Controls.Add(Me.Tab_Observacoes)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_cadastro_observacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Observação"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tab_Observacoes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Observacoes.ResumeLayout(False)
        Me.Aba_Observacoes.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtDescricaoObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoObservacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.grdControlObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewObservacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.grdControlObsSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewObsSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Aba_Historico.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCadastroSubGrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpGroupNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupCadastroSubGrupo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Tab_Observacoes As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Aba_Observacoes As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnAdicionaObservacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDescricao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodigo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoObservacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodigoObservacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlObservacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewObservacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlObsSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewObsSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Aba_Historico As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents rpGroupVoltarExcluido As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnVoltardoExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
