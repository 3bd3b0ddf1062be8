Partial Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_controle_comissao))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnAlterarConsultor = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarComissao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoGeraComissao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoAlteraConsultor = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.grdControlComissao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewComissao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnConsultaComissao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlConsultores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewConsultores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtObs = New DevExpress.XtraEditors.TextEdit()
        Me.dtpVencimento = New DevExpress.XtraEditors.DateEdit()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblNomeBanco = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabComissao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabAnalise = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGerarComissao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlConsultores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewConsultores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGerarComissao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnVoltar, Me.BarStaticItem1, Me.btnAlterarConsultor, Me.btnGerarComissao, Me.btnImprimir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 6
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 115)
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
        'btnAlterarConsultor
        '
        Me.btnAlterarConsultor.Caption = "Alterar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consultor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnAlterarConsultor.Glyph = CType(resources.GetObject("btnAlterarConsultor.Glyph"), System.Drawing.Image)
        Me.btnAlterarConsultor.Id = 3
        Me.btnAlterarConsultor.LargeGlyph = CType(resources.GetObject("btnAlterarConsultor.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterarConsultor.Name = "btnAlterarConsultor"
        '
        'btnGerarComissao
        '
        Me.btnGerarComissao.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comissão(F5)"
        Me.btnGerarComissao.Glyph = CType(resources.GetObject("btnGerarComissao.Glyph"), System.Drawing.Image)
        Me.btnGerarComissao.Id = 4
        Me.btnGerarComissao.LargeGlyph = CType(resources.GetObject("btnGerarComissao.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarComissao.Name = "btnGerarComissao"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 5
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grupoGeraComissao, Me.RibbonPageGroup2, Me.grupoAlteraConsultor, Me.RibbonPageGroup1})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'grupoGeraComissao
        '
        Me.grupoGeraComissao.AllowTextClipping = False
        Me.grupoGeraComissao.ItemLinks.Add(Me.btnGerarComissao)
        Me.grupoGeraComissao.Name = "grupoGeraComissao"
        Me.grupoGeraComissao.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'grupoAlteraConsultor
        '
        Me.grupoAlteraConsultor.AllowTextClipping = False
        Me.grupoAlteraConsultor.ItemLinks.Add(Me.btnAlterarConsultor)
        Me.grupoAlteraConsultor.Name = "grupoAlteraConsultor"
        Me.grupoAlteraConsultor.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'grdControlComissao
        '
        Me.grdControlComissao.Location = New System.Drawing.Point(9, 87)
        Me.grdControlComissao.MainView = Me.grdViewComissao
        Me.grdControlComissao.MenuManager = Me.RibbonControl1
        Me.grdControlComissao.Name = "grdControlComissao"
        Me.grdControlComissao.Size = New System.Drawing.Size(990, 494)
        Me.grdControlComissao.TabIndex = 2
        Me.grdControlComissao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewComissao})
        '
        'grdViewComissao
        '
        Me.grdViewComissao.GridControl = Me.grdControlComissao
        Me.grdViewComissao.Name = "grdViewComissao"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.btnConsultaComissao)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicial)
        Me.LayoutControl1.Controls.Add(Me.cboOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.grdControlComissao)
        Me.LayoutControl1.Controls.Add(Me.grdControlConsultores)
        Me.LayoutControl1.Controls.Add(Me.txtObs)
        Me.LayoutControl1.Controls.Add(Me.dtpVencimento)
        Me.LayoutControl1.Controls.Add(Me.lblPlano4)
        Me.LayoutControl1.Controls.Add(Me.lblPlano3)
        Me.LayoutControl1.Controls.Add(Me.lblPlano2)
        Me.LayoutControl1.Controls.Add(Me.txtPlano1)
        Me.LayoutControl1.Controls.Add(Me.lblNomeBanco)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoBanco)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(812, 506, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControl1.TabIndex = 3
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnConsultaComissao
        '
        Me.btnConsultaComissao.Image = CType(resources.GetObject("btnConsultaComissao.Image"), System.Drawing.Image)
        Me.btnConsultaComissao.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnConsultaComissao.Location = New System.Drawing.Point(959, 31)
        Me.btnConsultaComissao.Name = "btnConsultaComissao"
        Me.btnConsultaComissao.Size = New System.Drawing.Size(40, 36)
        Me.btnConsultaComissao.TabIndex = 8
        Me.btnConsultaComissao.Text = "SimpleButton1"
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(451, 47)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(504, 20)
        Me.txtCriterio.TabIndex = 7
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2017, 8, 14, 16, 35, 34, 806)
        Me.dtpFinal.Location = New System.Drawing.Point(332, 47)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(115, 20)
        Me.dtpFinal.TabIndex = 6
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2017, 8, 14, 16, 35, 34, 806)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(213, 47)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(115, 20)
        Me.dtpInicial.TabIndex = 5
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(9, 47)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(200, 20)
        Me.cboOpcaoProcura.TabIndex = 4
        '
        'grdControlConsultores
        '
        Me.grdControlConsultores.Location = New System.Drawing.Point(9, 127)
        Me.grdControlConsultores.MainView = Me.grdViewConsultores
        Me.grdControlConsultores.MenuManager = Me.RibbonControl1
        Me.grdControlConsultores.Name = "grdControlConsultores"
        Me.grdControlConsultores.Size = New System.Drawing.Size(990, 454)
        Me.grdControlConsultores.TabIndex = 17
        Me.grdControlConsultores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewConsultores})
        '
        'grdViewConsultores
        '
        Me.grdViewConsultores.GridControl = Me.grdControlConsultores
        Me.grdViewConsultores.Name = "grdViewConsultores"
        '
        'txtObs
        '
        Me.txtObs.Location = New System.Drawing.Point(9, 87)
        Me.txtObs.MenuManager = Me.RibbonControl1
        Me.txtObs.Name = "txtObs"
        Me.txtObs.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObs.Properties.Appearance.Options.UseFont = True
        Me.txtObs.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObs.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObs.Size = New System.Drawing.Size(990, 20)
        Me.txtObs.TabIndex = 16
        '
        'dtpVencimento
        '
        Me.dtpVencimento.EditValue = New Date(2017, 8, 15, 12, 23, 58, 518)
        Me.dtpVencimento.EnterMoveNextControl = True
        Me.dtpVencimento.Location = New System.Drawing.Point(853, 47)
        Me.dtpVencimento.MenuManager = Me.RibbonControl1
        Me.dtpVencimento.Name = "dtpVencimento"
        Me.dtpVencimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpVencimento.Properties.Appearance.Options.UseFont = True
        Me.dtpVencimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpVencimento.Size = New System.Drawing.Size(146, 20)
        Me.dtpVencimento.TabIndex = 15
        '
        'lblPlano4
        '
        Me.lblPlano4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblPlano4.Location = New System.Drawing.Point(719, 47)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Size = New System.Drawing.Size(130, 20)
        Me.lblPlano4.TabIndex = 14
        '
        'lblPlano3
        '
        Me.lblPlano3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblPlano3.Location = New System.Drawing.Point(585, 47)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Size = New System.Drawing.Size(130, 20)
        Me.lblPlano3.TabIndex = 13
        '
        'lblPlano2
        '
        Me.lblPlano2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblPlano2.Location = New System.Drawing.Point(451, 47)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(130, 20)
        Me.lblPlano2.TabIndex = 12
        '
        'txtPlano1
        '
        Me.txtPlano1.EnterMoveNextControl = True
        Me.txtPlano1.Location = New System.Drawing.Point(307, 47)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Properties.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(140, 20)
        Me.txtPlano1.TabIndex = 11
        '
        'lblNomeBanco
        '
        Me.lblNomeBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.lblNomeBanco.Location = New System.Drawing.Point(113, 47)
        Me.lblNomeBanco.Name = "lblNomeBanco"
        Me.lblNomeBanco.Size = New System.Drawing.Size(190, 20)
        Me.lblNomeBanco.TabIndex = 10
        '
        'txtCodigoBanco
        '
        Me.txtCodigoBanco.EnterMoveNextControl = True
        Me.txtCodigoBanco.Location = New System.Drawing.Point(9, 47)
        Me.txtCodigoBanco.MenuManager = Me.RibbonControl1
        Me.txtCodigoBanco.Name = "txtCodigoBanco"
        Me.txtCodigoBanco.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoBanco.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoBanco.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoBanco.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoBanco.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeral})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 590)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabGeral
        '
        Me.tabGeral.CustomizationFormText = "tabGeral"
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabGeral.SelectedTabPage = Me.tabComissao
        Me.tabGeral.SelectedTabPageIndex = 0
        Me.tabGeral.Size = New System.Drawing.Size(1004, 586)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabComissao, Me.tabAnalise, Me.tabGerarComissao})
        Me.tabGeral.Text = "tabGeral"
        '
        'tabComissao
        '
        Me.tabComissao.CustomizationFormText = "Comissões"
        Me.tabComissao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.lciCriterio, Me.lciDataFinal, Me.lciDataInicial, Me.LayoutControlItem2, Me.LayoutControlItem1})
        Me.tabComissao.Location = New System.Drawing.Point(0, 0)
        Me.tabComissao.Name = "tabComissao"
        Me.tabComissao.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabComissao.Size = New System.Drawing.Size(994, 554)
        Me.tabComissao.Text = "Comissões"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnConsultaComissao
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Image = CType(resources.GetObject("LayoutControlItem6.Image"), System.Drawing.Image)
        Me.LayoutControlItem6.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem6.Location = New System.Drawing.Point(950, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(44, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.CustomizationFormText = "Critério"
        Me.lciCriterio.Location = New System.Drawing.Point(442, 0)
        Me.lciCriterio.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciCriterio.MinSize = New System.Drawing.Size(119, 40)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(508, 40)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(323, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(119, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(119, 40)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(118, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(204, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(124, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(119, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(119, 40)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem2.CustomizationFormText = "Opções"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Opções"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdControlComissao
        Me.LayoutControlItem1.CustomizationFormText = "Listagem"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(994, 514)
        Me.LayoutControlItem1.Text = "Listagem"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'tabAnalise
        '
        Me.tabAnalise.CustomizationFormText = "Análise"
        Me.tabAnalise.Location = New System.Drawing.Point(0, 0)
        Me.tabAnalise.Name = "tabAnalise"
        Me.tabAnalise.Size = New System.Drawing.Size(994, 554)
        Me.tabAnalise.Text = "Análise"
        Me.tabAnalise.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'tabGerarComissao
        '
        Me.tabGerarComissao.CustomizationFormText = "Gerar Comissão"
        Me.tabGerarComissao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12})
        Me.tabGerarComissao.Location = New System.Drawing.Point(0, 0)
        Me.tabGerarComissao.Name = "tabGerarComissao"
        Me.tabGerarComissao.Size = New System.Drawing.Size(994, 554)
        Me.tabGerarComissao.Text = "Gerar Comissão"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtCodigoBanco
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Código Banco(F2)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblNomeBanco
        Me.LayoutControlItem4.CustomizationFormText = "Nome Banco"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(104, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(194, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(194, 33)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(194, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Nome Banco"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtPlano1
        Me.LayoutControlItem5.CustomizationFormText = "Plano1 (F2-Consulta)"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(298, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Plano1 (F2-Consulta)"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblPlano2
        Me.LayoutControlItem7.CustomizationFormText = "Plano2"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(442, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Plano2"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblPlano3
        Me.LayoutControlItem8.CustomizationFormText = "Plano3"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(576, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(122, 33)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Plano3"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblPlano4
        Me.LayoutControlItem9.CustomizationFormText = "Plano4"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(710, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(122, 33)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Plano4"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dtpVencimento
        Me.LayoutControlItem10.CustomizationFormText = "Vencimento"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(844, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(150, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Vencimento"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtObs
        Me.LayoutControlItem11.CustomizationFormText = "Observação"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(994, 40)
        Me.LayoutControlItem11.Text = "Observação"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.grdControlConsultores
        Me.LayoutControlItem12.CustomizationFormText = "Consultores"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(994, 474)
        Me.LayoutControlItem12.Text = "Consultores"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(118, 13)
        '
        'frm_financeiro_controle_comissao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_controle_comissao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Comissão"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlConsultores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewConsultores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpVencimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGerarComissao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
