<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cfop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cfop))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.btnGravarCampo = New DevExpress.XtraEditors.SimpleButton()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.txtCfop = New DevExpress.XtraEditors.TextEdit()
        Me.optEntrada = New System.Windows.Forms.RadioButton()
        Me.optSaida = New System.Windows.Forms.RadioButton()
        Me.txtDescricao = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlCfop = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCfop = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcCadastroCFOP = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciListaCfop = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtDescricao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtCfop = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnGravar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOptEntrada = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOptSaida = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDadosCfop = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCfop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCadastroCFOP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcCadastroCFOP.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciListaCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOptEntrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOptSaida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDadosCfop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnVoltar, Me.btnImprimir})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 7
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
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 2
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("btnGravar.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 3
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("btnGravar.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 4
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 5
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 6
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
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
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'btnGravarCampo
        '
        Me.btnGravarCampo.Image = CType(resources.GetObject("btnGravarCampo.Image"), System.Drawing.Image)
        Me.btnGravarCampo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnGravarCampo.Location = New System.Drawing.Point(971, 40)
        Me.btnGravarCampo.Name = "btnGravarCampo"
        Me.btnGravarCampo.Size = New System.Drawing.Size(32, 22)
        Me.btnGravarCampo.StyleController = Me.lcCadastroCFOP
        Me.btnGravarCampo.TabIndex = 18
        Me.btnGravarCampo.ToolTip = "Adiciona Cfop"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStatus.Location = New System.Drawing.Point(81, 64)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(70, 20)
        Me.lblStatus.StyleController = Me.lcCadastroCFOP
        Me.lblStatus.TabIndex = 10
        Me.lblStatus.Visible = False
        '
        'txtCfop
        '
        Me.txtCfop.EditValue = ""
        Me.txtCfop.Location = New System.Drawing.Point(81, 40)
        Me.txtCfop.MenuManager = Me.RibbonControl1
        Me.txtCfop.Name = "txtCfop"
        Me.txtCfop.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCfop.Properties.Appearance.Options.UseFont = True
        Me.txtCfop.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCfop.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCfop.Properties.MaxLength = 4
        Me.txtCfop.Size = New System.Drawing.Size(70, 20)
        Me.txtCfop.StyleController = Me.lcCadastroCFOP
        Me.txtCfop.TabIndex = 3
        '
        'optEntrada
        '
        Me.optEntrada.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEntrada.Location = New System.Drawing.Point(5, 53)
        Me.optEntrada.Name = "optEntrada"
        Me.optEntrada.Size = New System.Drawing.Size(72, 25)
        Me.optEntrada.TabIndex = 2
        Me.optEntrada.Text = "Entrada"
        Me.optEntrada.UseVisualStyleBackColor = True
        '
        'optSaida
        '
        Me.optSaida.Checked = True
        Me.optSaida.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSaida.Location = New System.Drawing.Point(5, 24)
        Me.optSaida.Name = "optSaida"
        Me.optSaida.Size = New System.Drawing.Size(72, 25)
        Me.optSaida.TabIndex = 1
        Me.optSaida.TabStop = True
        Me.optSaida.Text = "Saída"
        Me.optSaida.UseVisualStyleBackColor = True
        '
        'txtDescricao
        '
        Me.txtDescricao.EditValue = ""
        Me.txtDescricao.Location = New System.Drawing.Point(155, 40)
        Me.txtDescricao.MenuManager = Me.RibbonControl1
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Properties.Appearance.Options.UseFont = True
        Me.txtDescricao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricao.Size = New System.Drawing.Size(812, 20)
        Me.txtDescricao.StyleController = Me.lcCadastroCFOP
        Me.txtDescricao.TabIndex = 4
        '
        'grdControlCfop
        '
        Me.grdControlCfop.Location = New System.Drawing.Point(2, 91)
        Me.grdControlCfop.MainView = Me.grdViewCfop
        Me.grdControlCfop.MenuManager = Me.RibbonControl1
        Me.grdControlCfop.Name = "grdControlCfop"
        Me.grdControlCfop.Size = New System.Drawing.Size(1004, 382)
        Me.grdControlCfop.TabIndex = 3
        Me.grdControlCfop.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCfop})
        '
        'grdViewCfop
        '
        Me.grdViewCfop.GridControl = Me.grdControlCfop
        Me.grdViewCfop.Name = "grdViewCfop"
        '
        'lcCadastroCFOP
        '
        Me.lcCadastroCFOP.AllowCustomizationMenu = False
        Me.lcCadastroCFOP.Controls.Add(Me.lblStatus)
        Me.lcCadastroCFOP.Controls.Add(Me.btnGravarCampo)
        Me.lcCadastroCFOP.Controls.Add(Me.grdControlCfop)
        Me.lcCadastroCFOP.Controls.Add(Me.txtCfop)
        Me.lcCadastroCFOP.Controls.Add(Me.optSaida)
        Me.lcCadastroCFOP.Controls.Add(Me.optEntrada)
        Me.lcCadastroCFOP.Controls.Add(Me.txtDescricao)
        Me.lcCadastroCFOP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcCadastroCFOP.Location = New System.Drawing.Point(0, 115)
        Me.lcCadastroCFOP.Name = "lcCadastroCFOP"
        Me.lcCadastroCFOP.OptionsFocus.EnableAutoTabOrder = False
        Me.lcCadastroCFOP.Root = Me.LayoutControlGroup1
        Me.lcCadastroCFOP.Size = New System.Drawing.Size(1008, 475)
        Me.lcCadastroCFOP.TabIndex = 6
        Me.lcCadastroCFOP.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciListaCfop, Me.lcgDadosCfop})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 475)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lciListaCfop
        '
        Me.lciListaCfop.Control = Me.grdControlCfop
        Me.lciListaCfop.CustomizationFormText = "lciListaCfop"
        Me.lciListaCfop.Location = New System.Drawing.Point(0, 89)
        Me.lciListaCfop.Name = "lciListaCfop"
        Me.lciListaCfop.Size = New System.Drawing.Size(1008, 386)
        Me.lciListaCfop.Text = "lciListaCfop"
        Me.lciListaCfop.TextSize = New System.Drawing.Size(0, 0)
        Me.lciListaCfop.TextToControlDistance = 0
        Me.lciListaCfop.TextVisible = False
        '
        'lciTxtDescricao
        '
        Me.lciTxtDescricao.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtDescricao.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtDescricao.Control = Me.txtDescricao
        Me.lciTxtDescricao.CustomizationFormText = "Descrição"
        Me.lciTxtDescricao.Location = New System.Drawing.Point(150, 0)
        Me.lciTxtDescricao.Name = "lciTxtDescricao"
        Me.lciTxtDescricao.Size = New System.Drawing.Size(816, 64)
        Me.lciTxtDescricao.Text = "Descrição"
        Me.lciTxtDescricao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtDescricao.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciTxtCfop
        '
        Me.lciTxtCfop.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciTxtCfop.AppearanceItemCaption.Options.UseFont = True
        Me.lciTxtCfop.Control = Me.txtCfop
        Me.lciTxtCfop.CustomizationFormText = "Cfop"
        Me.lciTxtCfop.Location = New System.Drawing.Point(76, 0)
        Me.lciTxtCfop.MaxSize = New System.Drawing.Size(74, 40)
        Me.lciTxtCfop.MinSize = New System.Drawing.Size(74, 40)
        Me.lciTxtCfop.Name = "lciTxtCfop"
        Me.lciTxtCfop.Size = New System.Drawing.Size(74, 40)
        Me.lciTxtCfop.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtCfop.Text = "Cfop"
        Me.lciTxtCfop.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCfop.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciBtnGravar
        '
        Me.lciBtnGravar.Control = Me.btnGravarCampo
        Me.lciBtnGravar.CustomizationFormText = " "
        Me.lciBtnGravar.Location = New System.Drawing.Point(966, 0)
        Me.lciBtnGravar.MaxSize = New System.Drawing.Size(36, 42)
        Me.lciBtnGravar.MinSize = New System.Drawing.Size(36, 42)
        Me.lciBtnGravar.Name = "lciBtnGravar"
        Me.lciBtnGravar.Size = New System.Drawing.Size(36, 64)
        Me.lciBtnGravar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnGravar.Text = " "
        Me.lciBtnGravar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciBtnGravar.TextSize = New System.Drawing.Size(55, 13)
        '
        'lciOptEntrada
        '
        Me.lciOptEntrada.Control = Me.optEntrada
        Me.lciOptEntrada.CustomizationFormText = "lciOptEntrada"
        Me.lciOptEntrada.Location = New System.Drawing.Point(0, 29)
        Me.lciOptEntrada.MaxSize = New System.Drawing.Size(76, 29)
        Me.lciOptEntrada.MinSize = New System.Drawing.Size(76, 29)
        Me.lciOptEntrada.Name = "lciOptEntrada"
        Me.lciOptEntrada.Size = New System.Drawing.Size(76, 35)
        Me.lciOptEntrada.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOptEntrada.Text = "lciOptEntrada"
        Me.lciOptEntrada.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOptEntrada.TextToControlDistance = 0
        Me.lciOptEntrada.TextVisible = False
        '
        'lciOptSaida
        '
        Me.lciOptSaida.Control = Me.optSaida
        Me.lciOptSaida.CustomizationFormText = "lciOptSaida"
        Me.lciOptSaida.Location = New System.Drawing.Point(0, 0)
        Me.lciOptSaida.MaxSize = New System.Drawing.Size(76, 29)
        Me.lciOptSaida.MinSize = New System.Drawing.Size(76, 29)
        Me.lciOptSaida.Name = "lciOptSaida"
        Me.lciOptSaida.Size = New System.Drawing.Size(76, 29)
        Me.lciOptSaida.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOptSaida.Text = "lciOptSaida"
        Me.lciOptSaida.TextSize = New System.Drawing.Size(0, 0)
        Me.lciOptSaida.TextToControlDistance = 0
        Me.lciOptSaida.TextVisible = False
        '
        'lciLblStatus
        '
        Me.lciLblStatus.Control = Me.lblStatus
        Me.lciLblStatus.CustomizationFormText = "lciLblStatus"
        Me.lciLblStatus.Location = New System.Drawing.Point(76, 40)
        Me.lciLblStatus.MaxSize = New System.Drawing.Size(74, 24)
        Me.lciLblStatus.MinSize = New System.Drawing.Size(74, 24)
        Me.lciLblStatus.Name = "lciLblStatus"
        Me.lciLblStatus.Size = New System.Drawing.Size(74, 24)
        Me.lciLblStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblStatus.Text = "lciLblStatus"
        Me.lciLblStatus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblStatus.TextToControlDistance = 0
        Me.lciLblStatus.TextVisible = False
        Me.lciLblStatus.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.[Never]
        '
        'lcgDadosCfop
        '
        Me.lcgDadosCfop.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDadosCfop.AppearanceGroup.Options.UseFont = True
        Me.lcgDadosCfop.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDadosCfop.AppearanceItemCaption.Options.UseFont = True
        Me.lcgDadosCfop.CustomizationFormText = "Dados Cfop"
        Me.lcgDadosCfop.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtDescricao, Me.lciOptEntrada, Me.lciOptSaida, Me.lciTxtCfop, Me.lciLblStatus, Me.lciBtnGravar})
        Me.lcgDadosCfop.Location = New System.Drawing.Point(0, 0)
        Me.lcgDadosCfop.Name = "lcgDadosCfop"
        Me.lcgDadosCfop.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgDadosCfop.Size = New System.Drawing.Size(1008, 89)
        Me.lcgDadosCfop.Text = "Dados Cfop"
        '
        'frm_cfop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 615)
        Me.Controls.Add(Me.lcCadastroCFOP)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 653)
        Me.Name = "frm_cfop"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cfop"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCfop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCadastroCFOP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcCadastroCFOP.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciListaCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtDescricao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCfop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnGravar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOptEntrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOptSaida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDadosCfop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents grdControlCfop As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCfop As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents optEntrada As System.Windows.Forms.RadioButton
    Friend WithEvents optSaida As System.Windows.Forms.RadioButton
    Friend WithEvents txtCfop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescricao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnGravarCampo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lcCadastroCFOP As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciListaCfop As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgDadosCfop As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciTxtDescricao As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOptEntrada As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciOptSaida As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciTxtCfop As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciLblStatus As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciBtnGravar As DevExpress.XtraLayout.LayoutControlItem
End Class
