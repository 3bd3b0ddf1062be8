<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_desconto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_desconto))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Tab_Desconto = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_Desconto = New DevExpress.XtraTab.XtraTabPage()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.grpControlListaDescontos = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlDescontos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewDescontos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grpControlCampos = New DevExpress.XtraEditors.GroupControl()
        Me.txtIdSubGrupoDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarSubGrupo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescricaoDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.cboSubGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblSubGrupo = New DevExpress.XtraEditors.LabelControl()
        Me.lblPercentual = New DevExpress.XtraEditors.LabelControl()
        Me.chkAplicarSubGrupos = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPercentual = New DevExpress.XtraEditors.TextEdit()
        Me.grpControlListaSubGrupo = New DevExpress.XtraEditors.GroupControl()
        Me.grdControlSubGrupo = New DevExpress.XtraGrid.GridControl()
        Me.grdViewSubGrupo = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.aba_Historico_Excluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblCodigoDesconto = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.Tab_Desconto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Desconto.SuspendLayout()
        Me.aba_Desconto.SuspendLayout()
        CType(Me.grpControlListaDescontos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlListaDescontos.SuspendLayout()
        CType(Me.grdControlDescontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewDescontos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlCampos.SuspendLayout()
        CType(Me.txtIdSubGrupoDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSubGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAplicarSubGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPercentual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpControlListaSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpControlListaSubGrupo.SuspendLayout()
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Historico_Excluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnSair, Me.btnVoltarExcluido, Me.btnImprimir, Me.BarStaticItem1, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(585, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar (Esc)"
        Me.btnSair.Glyph = CType(resources.GetObject("btnSair.Glyph"), System.Drawing.Image)
        Me.btnSair.Id = 3
        Me.btnSair.LargeGlyph = CType(resources.GetObject("btnSair.LargeGlyph"), System.Drawing.Image)
        Me.btnSair.Name = "btnSair"
        '
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Excluido"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 4
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 5
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroup4, Me.RibbonPageGroup3})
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
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnVoltarExcluido)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Visible = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSair)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(585, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Tab_Desconto)
        Me.GroupControl1.Location = New System.Drawing.Point(0, 118)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(585, 513)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Desconto"
        '
        'Tab_Desconto
        '
        Me.Tab_Desconto.Location = New System.Drawing.Point(5, 24)
        Me.Tab_Desconto.Name = "Tab_Desconto"
        Me.Tab_Desconto.SelectedTabPage = Me.aba_Desconto
        Me.Tab_Desconto.Size = New System.Drawing.Size(579, 489)
        Me.Tab_Desconto.TabIndex = 1
        Me.Tab_Desconto.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_Desconto, Me.aba_Historico_Excluido})
        '
        'aba_Desconto
        '
        Me.aba_Desconto.Controls.Add(Me.ProgressPanel1)
        Me.aba_Desconto.Controls.Add(Me.grpControlListaDescontos)
        Me.aba_Desconto.Controls.Add(Me.grpControlCampos)
        Me.aba_Desconto.Controls.Add(Me.grpControlListaSubGrupo)
        Me.aba_Desconto.Name = "aba_Desconto"
        Me.aba_Desconto.Size = New System.Drawing.Size(573, 461)
        Me.aba_Desconto.Text = "Descontos"
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ProgressPanel1.AppearanceCaption.Options.UseFont = True
        Me.ProgressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ProgressPanel1.AppearanceDescription.Options.UseFont = True
        Me.ProgressPanel1.Caption = "Processando"
        Me.ProgressPanel1.Location = New System.Drawing.Point(160, 231)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.Size = New System.Drawing.Size(246, 66)
        Me.ProgressPanel1.TabIndex = 13
        Me.ProgressPanel1.Text = "ProgressPanel1"
        Me.ProgressPanel1.Visible = False
        '
        'grpControlListaDescontos
        '
        Me.grpControlListaDescontos.Controls.Add(Me.grdControlDescontos)
        Me.grpControlListaDescontos.Location = New System.Drawing.Point(3, 87)
        Me.grpControlListaDescontos.Name = "grpControlListaDescontos"
        Me.grpControlListaDescontos.Size = New System.Drawing.Size(567, 192)
        Me.grpControlListaDescontos.TabIndex = 7
        Me.grpControlListaDescontos.Text = "Lista de Desconto(s)"
        '
        'grdControlDescontos
        '
        Me.grdControlDescontos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlDescontos.Location = New System.Drawing.Point(2, 21)
        Me.grdControlDescontos.MainView = Me.grdViewDescontos
        Me.grdControlDescontos.MenuManager = Me.RibbonControl1
        Me.grdControlDescontos.Name = "grdControlDescontos"
        Me.grdControlDescontos.Size = New System.Drawing.Size(563, 169)
        Me.grdControlDescontos.TabIndex = 8
        Me.grdControlDescontos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewDescontos})
        '
        'grdViewDescontos
        '
        Me.grdViewDescontos.GridControl = Me.grdControlDescontos
        Me.grdViewDescontos.Name = "grdViewDescontos"
        Me.grdViewDescontos.OptionsView.ShowGroupPanel = False
        '
        'grpControlCampos
        '
        Me.grpControlCampos.Controls.Add(Me.txtIdSubGrupoDesconto)
        Me.grpControlCampos.Controls.Add(Me.btnAdicionarSubGrupo)
        Me.grpControlCampos.Controls.Add(Me.LabelControl2)
        Me.grpControlCampos.Controls.Add(Me.txtDescricaoDesconto)
        Me.grpControlCampos.Controls.Add(Me.cboSubGrupo)
        Me.grpControlCampos.Controls.Add(Me.lblSubGrupo)
        Me.grpControlCampos.Controls.Add(Me.lblPercentual)
        Me.grpControlCampos.Controls.Add(Me.chkAplicarSubGrupos)
        Me.grpControlCampos.Controls.Add(Me.txtPercentual)
        Me.grpControlCampos.Location = New System.Drawing.Point(3, 3)
        Me.grpControlCampos.Name = "grpControlCampos"
        Me.grpControlCampos.ShowCaption = False
        Me.grpControlCampos.Size = New System.Drawing.Size(567, 81)
        Me.grpControlCampos.TabIndex = 2
        Me.grpControlCampos.Text = "Campos"
        '
        'txtIdSubGrupoDesconto
        '
        Me.txtIdSubGrupoDesconto.Location = New System.Drawing.Point(328, 41)
        Me.txtIdSubGrupoDesconto.MenuManager = Me.RibbonControl1
        Me.txtIdSubGrupoDesconto.Name = "txtIdSubGrupoDesconto"
        Me.txtIdSubGrupoDesconto.Size = New System.Drawing.Size(29, 20)
        Me.txtIdSubGrupoDesconto.TabIndex = 9
        Me.txtIdSubGrupoDesconto.Visible = False
        '
        'btnAdicionarSubGrupo
        '
        Me.btnAdicionarSubGrupo.Image = CType(resources.GetObject("btnAdicionarSubGrupo.Image"), System.Drawing.Image)
        Me.btnAdicionarSubGrupo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnAdicionarSubGrupo.Location = New System.Drawing.Point(480, 57)
        Me.btnAdicionarSubGrupo.Name = "btnAdicionarSubGrupo"
        Me.btnAdicionarSubGrupo.Size = New System.Drawing.Size(34, 22)
        Me.btnAdicionarSubGrupo.TabIndex = 5
        Me.btnAdicionarSubGrupo.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Descrição"
        '
        'txtDescricaoDesconto
        '
        Me.txtDescricaoDesconto.EnterMoveNextControl = True
        Me.txtDescricaoDesconto.Location = New System.Drawing.Point(3, 21)
        Me.txtDescricaoDesconto.MenuManager = Me.RibbonControl1
        Me.txtDescricaoDesconto.Name = "txtDescricaoDesconto"
        Me.txtDescricaoDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoDesconto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoDesconto.Size = New System.Drawing.Size(402, 20)
        Me.txtDescricaoDesconto.TabIndex = 3
        '
        'cboSubGrupo
        '
        Me.cboSubGrupo.EnterMoveNextControl = True
        Me.cboSubGrupo.Location = New System.Drawing.Point(3, 59)
        Me.cboSubGrupo.MenuManager = Me.RibbonControl1
        Me.cboSubGrupo.Name = "cboSubGrupo"
        Me.cboSubGrupo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSubGrupo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSubGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSubGrupo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSubGrupo.Size = New System.Drawing.Size(471, 20)
        Me.cboSubGrupo.TabIndex = 4
        '
        'lblSubGrupo
        '
        Me.lblSubGrupo.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubGrupo.Location = New System.Drawing.Point(5, 43)
        Me.lblSubGrupo.Name = "lblSubGrupo"
        Me.lblSubGrupo.Size = New System.Drawing.Size(56, 15)
        Me.lblSubGrupo.TabIndex = 6
        Me.lblSubGrupo.Text = "SubGrupo"
        '
        'lblPercentual
        '
        Me.lblPercentual.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentual.Location = New System.Drawing.Point(523, 43)
        Me.lblPercentual.Name = "lblPercentual"
        Me.lblPercentual.Size = New System.Drawing.Size(9, 15)
        Me.lblPercentual.TabIndex = 8
        Me.lblPercentual.Text = "%"
        '
        'chkAplicarSubGrupos
        '
        Me.chkAplicarSubGrupos.EnterMoveNextControl = True
        Me.chkAplicarSubGrupos.Location = New System.Drawing.Point(411, 10)
        Me.chkAplicarSubGrupos.MenuManager = Me.RibbonControl1
        Me.chkAplicarSubGrupos.Name = "chkAplicarSubGrupos"
        Me.chkAplicarSubGrupos.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.chkAplicarSubGrupos.Properties.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAplicarSubGrupos.Properties.Appearance.Options.UseFont = True
        Me.chkAplicarSubGrupos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarSubGrupos.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkAplicarSubGrupos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAplicarSubGrupos.Properties.AutoHeight = False
        Me.chkAplicarSubGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAplicarSubGrupos.Properties.Caption = "Aplicar desconto em todos os subgrupos"
        Me.chkAplicarSubGrupos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.chkAplicarSubGrupos.Size = New System.Drawing.Size(154, 33)
        Me.chkAplicarSubGrupos.TabIndex = 3
        '
        'txtPercentual
        '
        Me.txtPercentual.Location = New System.Drawing.Point(520, 59)
        Me.txtPercentual.MenuManager = Me.RibbonControl1
        Me.txtPercentual.Name = "txtPercentual"
        Me.txtPercentual.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPercentual.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPercentual.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPercentual.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPercentual.Size = New System.Drawing.Size(45, 20)
        Me.txtPercentual.TabIndex = 6
        '
        'grpControlListaSubGrupo
        '
        Me.grpControlListaSubGrupo.Controls.Add(Me.grdControlSubGrupo)
        Me.grpControlListaSubGrupo.Location = New System.Drawing.Point(3, 282)
        Me.grpControlListaSubGrupo.Name = "grpControlListaSubGrupo"
        Me.grpControlListaSubGrupo.Size = New System.Drawing.Size(567, 176)
        Me.grpControlListaSubGrupo.TabIndex = 9
        Me.grpControlListaSubGrupo.Text = "Lista de SubGrupos"
        '
        'grdControlSubGrupo
        '
        Me.grdControlSubGrupo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdControlSubGrupo.Location = New System.Drawing.Point(2, 21)
        Me.grdControlSubGrupo.MainView = Me.grdViewSubGrupo
        Me.grdControlSubGrupo.MenuManager = Me.RibbonControl1
        Me.grdControlSubGrupo.Name = "grdControlSubGrupo"
        Me.grdControlSubGrupo.Size = New System.Drawing.Size(563, 153)
        Me.grdControlSubGrupo.TabIndex = 10
        Me.grdControlSubGrupo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewSubGrupo})
        '
        'grdViewSubGrupo
        '
        Me.grdViewSubGrupo.GridControl = Me.grdControlSubGrupo
        Me.grdViewSubGrupo.Name = "grdViewSubGrupo"
        Me.grdViewSubGrupo.OptionsView.ShowGroupPanel = False
        '
        'aba_Historico_Excluido
        '
        Me.aba_Historico_Excluido.Controls.Add(Me.grdControlHistorico)
        Me.aba_Historico_Excluido.Name = "aba_Historico_Excluido"
        Me.aba_Historico_Excluido.Size = New System.Drawing.Size(573, 461)
        Me.aba_Historico_Excluido.Text = "Histórico/ Excluído"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(3, 4)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(567, 469)
        Me.grdControlHistorico.TabIndex = 0
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        Me.grdViewHistorico.OptionsView.ShowGroupPanel = False
        '
        'lblCodigoDesconto
        '
        Me.lblCodigoDesconto.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoDesconto.Location = New System.Drawing.Point(591, 147)
        Me.lblCodigoDesconto.Name = "lblCodigoDesconto"
        Me.lblCodigoDesconto.Size = New System.Drawing.Size(39, 15)
        Me.lblCodigoDesconto.TabIndex = 0
        Me.lblCodigoDesconto.Text = "Código"
        Me.lblCodigoDesconto.Visible = False
        '
        'txtCodigoDesconto
        '
        Me.txtCodigoDesconto.EnterMoveNextControl = True
        Me.txtCodigoDesconto.Location = New System.Drawing.Point(445, 166)
        Me.txtCodigoDesconto.MenuManager = Me.RibbonControl1
        Me.txtCodigoDesconto.Name = "txtCodigoDesconto"
        Me.txtCodigoDesconto.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCodigoDesconto.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigoDesconto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoDesconto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoDesconto.Properties.ReadOnly = True
        Me.txtCodigoDesconto.Size = New System.Drawing.Size(44, 20)
        Me.txtCodigoDesconto.TabIndex = 1
        Me.txtCodigoDesconto.TabStop = False
        Me.txtCodigoDesconto.Visible = False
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
        'frm_desconto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 662)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.txtCodigoDesconto)
        Me.Controls.Add(Me.lblCodigoDesconto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_desconto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desconto"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.Tab_Desconto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Desconto.ResumeLayout(False)
        Me.aba_Desconto.ResumeLayout(False)
        CType(Me.grpControlListaDescontos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlListaDescontos.ResumeLayout(False)
        CType(Me.grdControlDescontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewDescontos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlCampos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlCampos.ResumeLayout(False)
        Me.grpControlCampos.PerformLayout()
        CType(Me.txtIdSubGrupoDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSubGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAplicarSubGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPercentual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpControlListaSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpControlListaSubGrupo.ResumeLayout(False)
        CType(Me.grdControlSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewSubGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.aba_Historico_Excluido.ResumeLayout(False)
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoDesconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grdControlDescontos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewDescontos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdControlSubGrupo As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewSubGrupo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigoDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCodigoDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Tab_Desconto As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents aba_Desconto As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents aba_Historico_Excluido As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnVoltarExcluido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlHistorico As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewHistorico As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents grpControlListaDescontos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpControlListaSubGrupo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grpControlCampos As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricaoDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboSubGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSubGrupo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPercentual As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAplicarSubGrupos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPercentual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAdicionarSubGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtIdSubGrupoDesconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
End Class
