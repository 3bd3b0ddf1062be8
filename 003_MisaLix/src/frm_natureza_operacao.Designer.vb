<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_natureza_operacao
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_natureza_operacao))
        Me.RibbonControlNaturezaOperacao = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsItemGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.rpOperacoes = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpGroupNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpGroupVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.grpControl = New DevExpress.XtraEditors.GroupControl()
        Me.txtCodigoNaturezaOperacao = New DevExpress.XtraEditors.TextEdit()
        Me.btnGravarNatureza = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoNaturezaOperacao = New DevExpress.XtraEditors.TextEdit()
        Me.grpControlListaNatureza = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlNaturezaOperacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNaturezaOperacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControlNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControl.SuspendLayout()
        CType(Me.txtCodigoNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlListaNatureza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlListaNatureza.SuspendLayout()
        CType(Me.grdControlNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNaturezaOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControlNaturezaOperacao
        '
        Me.RibbonControlNaturezaOperacao.ExpandCollapseItem.Id = 0
        Me.RibbonControlNaturezaOperacao.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControlNaturezaOperacao.ExpandCollapseItem, Me.bsItemGw, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.btnExcluir, Me.BarStaticItem1, Me.btnImprimir, Me.lblEmpresa})
        Me.RibbonControlNaturezaOperacao.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControlNaturezaOperacao.MaxItemId = 10
        Me.RibbonControlNaturezaOperacao.Name = "RibbonControlNaturezaOperacao"
        Me.RibbonControlNaturezaOperacao.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpOperacoes})
        Me.RibbonControlNaturezaOperacao.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControlNaturezaOperacao.ShowCategoryInCaption = False
        Me.RibbonControlNaturezaOperacao.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControlNaturezaOperacao.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControlNaturezaOperacao.ShowToolbarCustomizeItem = False
        Me.RibbonControlNaturezaOperacao.Size = New System.Drawing.Size(496, 115)
        Me.RibbonControlNaturezaOperacao.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControlNaturezaOperacao.Toolbar.ShowCustomizeItem = False
        Me.RibbonControlNaturezaOperacao.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsItemGw
        '
        Me.bsItemGw.Caption = "Gw"
        Me.bsItemGw.Id = 2
        Me.bsItemGw.Name = "bsItemGw"
        Me.bsItemGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 3
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 4
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 6
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "| Del = Exclui o item selecionado na lista."
        Me.BarStaticItem1.Id = 7
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 8
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'rpOperacoes
        '
        Me.rpOperacoes.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpGroupNovo, Me.rpGroupGravar, Me.rpGroupExcluir, Me.RibbonPageGroup1, Me.rpGroupVoltar})
        Me.rpOperacoes.Name = "rpOperacoes"
        Me.rpOperacoes.Text = "Operações"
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
        'rpGroupExcluir
        '
        Me.rpGroupExcluir.AllowTextClipping = False
        Me.rpGroupExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpGroupExcluir.Name = "rpGroupExcluir"
        Me.rpGroupExcluir.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsItemGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 457)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControlNaturezaOperacao
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(496, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.txtCodigoNaturezaOperacao)
        Me.grpControl.Controls.Add(Me.btnGravarNatureza)
        Me.grpControl.Controls.Add(Me.LabelControl1)
        Me.grpControl.Controls.Add(Me.txtDescricaoNaturezaOperacao)
        Me.grpControl.Location = New System.Drawing.Point(0, 114)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.ShowCaption = False
        Me.grpControl.Size = New System.Drawing.Size(496, 53)
        Me.grpControl.TabIndex = 2
        Me.grpControl.Text = "Campos Natureza da Operação"
        '
        'txtCodigoNaturezaOperacao
        '
        Me.txtCodigoNaturezaOperacao.Location = New System.Drawing.Point(424, 7)
        Me.txtCodigoNaturezaOperacao.MenuManager = Me.RibbonControlNaturezaOperacao
        Me.txtCodigoNaturezaOperacao.Name = "txtCodigoNaturezaOperacao"
        Me.txtCodigoNaturezaOperacao.Size = New System.Drawing.Size(28, 20)
        Me.txtCodigoNaturezaOperacao.TabIndex = 3
        Me.txtCodigoNaturezaOperacao.Visible = False
        '
        'btnGravarNatureza
        '
        Me.btnGravarNatureza.Image = CType(resources.GetObject("btnGravarNatureza.Image"), System.Drawing.Image)
        Me.btnGravarNatureza.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarNatureza.Location = New System.Drawing.Point(458, 21)
        Me.btnGravarNatureza.Name = "btnGravarNatureza"
        Me.btnGravarNatureza.Size = New System.Drawing.Size(27, 23)
        Me.btnGravarNatureza.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Descrição da Natureza"
        '
        'txtDescricaoNaturezaOperacao
        '
        Me.txtDescricaoNaturezaOperacao.Location = New System.Drawing.Point(5, 24)
        Me.txtDescricaoNaturezaOperacao.MenuManager = Me.RibbonControlNaturezaOperacao
        Me.txtDescricaoNaturezaOperacao.Name = "txtDescricaoNaturezaOperacao"
        Me.txtDescricaoNaturezaOperacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoNaturezaOperacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoNaturezaOperacao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoNaturezaOperacao.Properties.MaxLength = 100
        Me.txtDescricaoNaturezaOperacao.Size = New System.Drawing.Size(447, 20)
        Me.txtDescricaoNaturezaOperacao.TabIndex = 0
        '
        'grpControlListaNatureza
        '
        Me.grpControlListaNatureza.Controls.Add(Me.grdControlNaturezaOperacao)
        Me.grpControlListaNatureza.Location = New System.Drawing.Point(0, 170)
        Me.grpControlListaNatureza.Name = "grpControlListaNatureza"
        Me.grpControlListaNatureza.ShowCaption = False
        Me.grpControlListaNatureza.Size = New System.Drawing.Size(496, 284)
        Me.grpControlListaNatureza.TabIndex = 3
        Me.grpControlListaNatureza.Text = "Lista de Natureza de Operação"
        '
        'grdControlNaturezaOperacao
        '
        Me.grdControlNaturezaOperacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlNaturezaOperacao.Location = New System.Drawing.Point(2, 2)
        Me.grdControlNaturezaOperacao.MainView = Me.grdViewNaturezaOperacao
        Me.grdControlNaturezaOperacao.MenuManager = Me.RibbonControlNaturezaOperacao
        Me.grdControlNaturezaOperacao.Name = "grdControlNaturezaOperacao"
        Me.grdControlNaturezaOperacao.Size = New System.Drawing.Size(492, 280)
        Me.grdControlNaturezaOperacao.TabIndex = 0
        Me.grdControlNaturezaOperacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNaturezaOperacao})
        '
        'grdViewNaturezaOperacao
        '
        Me.grdViewNaturezaOperacao.GridControl = Me.grdControlNaturezaOperacao
        Me.grdViewNaturezaOperacao.Name = "grdViewNaturezaOperacao"
        Me.grdViewNaturezaOperacao.OptionsView.ShowGroupPanel = False
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 9
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'frm_natureza_operacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 482)
        Me.Controls.Add(Me.grpControlListaNatureza)
        Me.Controls.Add(Me.grpControl)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControlNaturezaOperacao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_natureza_operacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Natureza da Operação"
        CType(Me.RibbonControlNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControl.ResumeLayout(False)
        Me.grpControl.PerformLayout()
        CType(Me.txtCodigoNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoNaturezaOperacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlListaNatureza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlListaNatureza.ResumeLayout(False)
        CType(Me.grdControlNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewNaturezaOperacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControlNaturezaOperacao As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents bsItemGw As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpOperacoes As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpGroupNovo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupGravar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpGroupVoltar As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents grpControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoNaturezaOperacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grpControlListaNatureza As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnGravarNatureza As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlNaturezaOperacao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewNaturezaOperacao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigoNaturezaOperacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
