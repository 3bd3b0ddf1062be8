Partial Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_consulta_padrao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnConfirmar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesmarcar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLimpar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnPesquisaTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grpConsultaPadrao = New DevExpress.XtraEditors.GroupControl()
        Me.txtCriterioPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcaoPesquisa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboSetorPesquisa = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnPesquisaSetorOpcaoPesquisa = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlConsultaPadrao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewConsultaPadrao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.prgControl = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConsultaPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConsultaPadrao.SuspendLayout()
        CType(Me.txtCriterioPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSetorPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlConsultaPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewConsultaPadrao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnConfirmar, Me.btnTodos, Me.btnDesmarcar, Me.btnLimpar, Me.btnVoltar, Me.BarStaticItem1, Me.btnPesquisaTodos})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 8
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(904, 115)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'btnConfirmar
        '
        Me.btnConfirmar.Caption = "Confirmar(F5)"
        Me.btnConfirmar.Glyph = CType(resources.GetObject("btnConfirmar.Glyph"), System.Drawing.Image)
        Me.btnConfirmar.Id = 1
        Me.btnConfirmar.LargeGlyph = CType(resources.GetObject("btnConfirmar.LargeGlyph"), System.Drawing.Image)
        Me.btnConfirmar.Name = "btnConfirmar"
        ToolTipTitleItem1.Text = "Confirmar"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Quando escolhido o item na lista o confirmar tem a função de levar esse item para" & _
    " Tela ou lista que solicitou a tela de consulta."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnConfirmar.SuperTip = SuperToolTip1
        '
        'btnTodos
        '
        Me.btnTodos.Caption = "Todos(F6)"
        Me.btnTodos.Glyph = CType(resources.GetObject("btnTodos.Glyph"), System.Drawing.Image)
        Me.btnTodos.Id = 2
        Me.btnTodos.LargeGlyph = CType(resources.GetObject("btnTodos.LargeGlyph"), System.Drawing.Image)
        Me.btnTodos.Name = "btnTodos"
        ToolTipTitleItem3.Text = "Todos"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Seleciona todos os itens da lista caso tenha a possíbilidade de seleção."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Gw"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.btnTodos.SuperTip = SuperToolTip2
        '
        'btnDesmarcar
        '
        Me.btnDesmarcar.Caption = "Desmarcar(F7)"
        Me.btnDesmarcar.Glyph = CType(resources.GetObject("btnDesmarcar.Glyph"), System.Drawing.Image)
        Me.btnDesmarcar.Id = 3
        Me.btnDesmarcar.LargeGlyph = CType(resources.GetObject("btnDesmarcar.LargeGlyph"), System.Drawing.Image)
        Me.btnDesmarcar.Name = "btnDesmarcar"
        ToolTipTitleItem5.Text = "Desmarcar"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Desmarcar todos os itens que estão na lista, caso tenha possíbilidade de seleção." & _
    ""
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Gw"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btnDesmarcar.SuperTip = SuperToolTip3
        '
        'btnLimpar
        '
        Me.btnLimpar.Caption = "Limpar(F3)"
        Me.btnLimpar.Glyph = CType(resources.GetObject("btnLimpar.Glyph"), System.Drawing.Image)
        Me.btnLimpar.Id = 4
        Me.btnLimpar.LargeGlyph = CType(resources.GetObject("btnLimpar.LargeGlyph"), System.Drawing.Image)
        Me.btnLimpar.Name = "btnLimpar"
        ToolTipTitleItem7.Text = "Limpar"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Limpa os campos da tela."
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Gw"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btnLimpar.SuperTip = SuperToolTip4
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar(ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        ToolTipTitleItem9.Text = "Voltar"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Fecha o formulário atual, tudo que não foi salvo será perdido."
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Gw"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnVoltar.SuperTip = SuperToolTip5
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 6
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnPesquisaTodos
        '
        Me.btnPesquisaTodos.Caption = "Pesquisa Todos"
        Me.btnPesquisaTodos.Glyph = CType(resources.GetObject("btnPesquisaTodos.Glyph"), System.Drawing.Image)
        Me.btnPesquisaTodos.Id = 7
        Me.btnPesquisaTodos.LargeGlyph = CType(resources.GetObject("btnPesquisaTodos.LargeGlyph"), System.Drawing.Image)
        Me.btnPesquisaTodos.Name = "btnPesquisaTodos"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup6, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnConfirmar)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPesquisaTodos)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnTodos)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnDesmarcar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnLimpar)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 557)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(904, 25)
        '
        'grpConsultaPadrao
        '
        Me.grpConsultaPadrao.Controls.Add(Me.txtCriterioPesquisa)
        Me.grpConsultaPadrao.Controls.Add(Me.cboOpcaoPesquisa)
        Me.grpConsultaPadrao.Controls.Add(Me.cboSetorPesquisa)
        Me.grpConsultaPadrao.Controls.Add(Me.LabelControl3)
        Me.grpConsultaPadrao.Controls.Add(Me.LabelControl2)
        Me.grpConsultaPadrao.Controls.Add(Me.LabelControl1)
        Me.grpConsultaPadrao.Controls.Add(Me.btnPesquisaSetorOpcaoPesquisa)
        Me.grpConsultaPadrao.Location = New System.Drawing.Point(0, 114)
        Me.grpConsultaPadrao.Name = "grpConsultaPadrao"
        Me.grpConsultaPadrao.Size = New System.Drawing.Size(904, 71)
        Me.grpConsultaPadrao.TabIndex = 2
        Me.grpConsultaPadrao.Text = "Consulta Padrão"
        '
        'txtCriterioPesquisa
        '
        Me.txtCriterioPesquisa.Location = New System.Drawing.Point(503, 45)
        Me.txtCriterioPesquisa.MenuManager = Me.RibbonControl1
        Me.txtCriterioPesquisa.Name = "txtCriterioPesquisa"
        Me.txtCriterioPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterioPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterioPesquisa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCriterioPesquisa.Size = New System.Drawing.Size(356, 20)
        Me.txtCriterioPesquisa.TabIndex = 2
        '
        'cboOpcaoPesquisa
        '
        Me.cboOpcaoPesquisa.EnterMoveNextControl = True
        Me.cboOpcaoPesquisa.Location = New System.Drawing.Point(276, 44)
        Me.cboOpcaoPesquisa.MenuManager = Me.RibbonControl1
        Me.cboOpcaoPesquisa.Name = "cboOpcaoPesquisa"
        Me.cboOpcaoPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoPesquisa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboOpcaoPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoPesquisa.Size = New System.Drawing.Size(221, 20)
        Me.cboOpcaoPesquisa.TabIndex = 1
        '
        'cboSetorPesquisa
        '
        Me.cboSetorPesquisa.EnterMoveNextControl = True
        Me.cboSetorPesquisa.Location = New System.Drawing.Point(13, 45)
        Me.cboSetorPesquisa.MenuManager = Me.RibbonControl1
        Me.cboSetorPesquisa.Name = "cboSetorPesquisa"
        Me.cboSetorPesquisa.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSetorPesquisa.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSetorPesquisa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSetorPesquisa.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSetorPesquisa.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboSetorPesquisa.Size = New System.Drawing.Size(257, 20)
        Me.cboSetorPesquisa.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(503, 25)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(115, 15)
        Me.LabelControl3.TabIndex = 31
        Me.LabelControl3.Text = "Critério da Pesquisa"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Location = New System.Drawing.Point(276, 25)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl2.TabIndex = 30
        Me.LabelControl2.Text = "Opção da Pesquisa"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(13, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(104, 15)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "Setor de Pesquisa"
        '
        'btnPesquisaSetorOpcaoPesquisa
        '
        Me.btnPesquisaSetorOpcaoPesquisa.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnPesquisaSetorOpcaoPesquisa.Appearance.Options.UseFont = True
        Me.btnPesquisaSetorOpcaoPesquisa.Image = CType(resources.GetObject("btnPesquisaSetorOpcaoPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisaSetorOpcaoPesquisa.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnPesquisaSetorOpcaoPesquisa.Location = New System.Drawing.Point(865, 42)
        Me.btnPesquisaSetorOpcaoPesquisa.Name = "btnPesquisaSetorOpcaoPesquisa"
        Me.btnPesquisaSetorOpcaoPesquisa.Size = New System.Drawing.Size(34, 23)
        Me.btnPesquisaSetorOpcaoPesquisa.TabIndex = 3
        '
        'grdControlConsultaPadrao
        '
        Me.grdControlConsultaPadrao.Location = New System.Drawing.Point(0, 191)
        Me.grdControlConsultaPadrao.MainView = Me.grdViewConsultaPadrao
        Me.grdControlConsultaPadrao.MenuManager = Me.RibbonControl1
        Me.grdControlConsultaPadrao.Name = "grdControlConsultaPadrao"
        Me.grdControlConsultaPadrao.Size = New System.Drawing.Size(899, 360)
        Me.grdControlConsultaPadrao.TabIndex = 48
        Me.grdControlConsultaPadrao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewConsultaPadrao})
        '
        'grdViewConsultaPadrao
        '
        Me.grdViewConsultaPadrao.GridControl = Me.grdControlConsultaPadrao
        Me.grdViewConsultaPadrao.Name = "grdViewConsultaPadrao"
        Me.grdViewConsultaPadrao.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'prgControl
        '
        Me.prgControl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.prgControl.Appearance.Options.UseBackColor = True
        Me.prgControl.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.prgControl.AppearanceCaption.Options.UseFont = True
        Me.prgControl.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.prgControl.AppearanceDescription.Options.UseFont = True
        Me.prgControl.Caption = "Processando"
        Me.prgControl.Location = New System.Drawing.Point(329, 258)
        Me.prgControl.Name = "prgControl"
        Me.prgControl.Size = New System.Drawing.Size(246, 66)
        Me.prgControl.TabIndex = 54
        Me.prgControl.Text = "ProgressPanel1"
        Me.prgControl.Visible = False
        '
        'frm_consulta_padrao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 582)
        Me.Controls.Add(Me.prgControl)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.grpConsultaPadrao)
        Me.Controls.Add(Me.grdControlConsultaPadrao)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_consulta_padrao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consulta Padrão"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConsultaPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConsultaPadrao.ResumeLayout(False)
        Me.grpConsultaPadrao.PerformLayout()
        CType(Me.txtCriterioPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSetorPesquisa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlConsultaPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewConsultaPadrao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
