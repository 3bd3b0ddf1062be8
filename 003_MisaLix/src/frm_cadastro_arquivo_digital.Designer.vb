Partial Class frm_cadastro_arquivo_digital
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cadastro_arquivo_digital))
        Dim StyleFormatCondition1 As DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition = New DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition()
        Me.rcArquivoDigital = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bsiGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHabilitaTodasPermissoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitaTodasPermissoes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnAlterar = New DevExpress.XtraBars.BarButtonItem()
        Me.rpArquivoDigital = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgSelecionaTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgDeselecionadaTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgAlterar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.lcCadastroArquivoDigital = New DevExpress.XtraLayout.LayoutControl()
        Me.txtNomeArquivo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeGaveta = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomePasta = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoPasta = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigoArquivo = New DevExpress.XtraEditors.TextEdit()
        Me.txtcodigoGaveta = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPermissoes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPermissoes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tlListaArquivosCadastrados = New DevExpress.XtraTreeList.TreeList()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.txtDescricaoArquivo = New DevExpress.XtraEditors.MemoEdit()
        Me.cboPasta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboGaveta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboArquivo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcgCadastroArquivoDigital = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPasta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgPermissaoGavetaPasta = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcigrdListaPermissoes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgDescricaoArquivo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciDescricaoArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgArquivoCadastrados = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciArquivosCadastrados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtcodigoGaveta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtCodigoArquivo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcitxtCodigoPasta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.rcArquivoDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCadastroArquivoDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcCadastroArquivoDigital.SuspendLayout()
        CType(Me.txtNomeArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeGaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomePasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigoArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcodigoGaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPermissoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPermissoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlListaArquivosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescricaoArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPasta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGaveta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboArquivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgCadastroArquivoDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgPermissaoGavetaPasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcigrdListaPermissoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDescricaoArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDescricaoArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgArquivoCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciArquivosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtcodigoGaveta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCodigoArquivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcitxtCodigoPasta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rcArquivoDigital
        '
        Me.rcArquivoDigital.ExpandCollapseItem.Id = 0
        Me.rcArquivoDigital.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcArquivoDigital.ExpandCollapseItem, Me.bsiGw, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.btnHabilitaTodasPermissoes, Me.btnDesabilitaTodasPermissoes, Me.btnExcluir, Me.btnContrair, Me.btnExpandir, Me.btnImprimir, Me.lblEmpresa, Me.btnAlterar})
        Me.rcArquivoDigital.Location = New System.Drawing.Point(0, 0)
        Me.rcArquivoDigital.MaxItemId = 13
        Me.rcArquivoDigital.Name = "rcArquivoDigital"
        Me.rcArquivoDigital.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpArquivoDigital})
        Me.rcArquivoDigital.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcArquivoDigital.ShowCategoryInCaption = False
        Me.rcArquivoDigital.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcArquivoDigital.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcArquivoDigital.ShowToolbarCustomizeItem = False
        Me.rcArquivoDigital.Size = New System.Drawing.Size(1008, 115)
        Me.rcArquivoDigital.StatusBar = Me.RibbonStatusBar1
        Me.rcArquivoDigital.Toolbar.ShowCustomizeItem = False
        Me.rcArquivoDigital.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'bsiGw
        '
        Me.bsiGw.Caption = "Gw"
        Me.bsiGw.Id = 1
        Me.bsiGw.Name = "bsiGw"
        Me.bsiGw.TextAlignment = System.Drawing.StringAlignment.Near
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (ESC)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 4
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnHabilitaTodasPermissoes
        '
        Me.btnHabilitaTodasPermissoes.Caption = "Habilita todos"
        Me.btnHabilitaTodasPermissoes.Glyph = CType(resources.GetObject("btnHabilitaTodasPermissoes.Glyph"), System.Drawing.Image)
        Me.btnHabilitaTodasPermissoes.Id = 5
        Me.btnHabilitaTodasPermissoes.LargeGlyph = CType(resources.GetObject("btnHabilitaTodasPermissoes.LargeGlyph"), System.Drawing.Image)
        Me.btnHabilitaTodasPermissoes.Name = "btnHabilitaTodasPermissoes"
        '
        'btnDesabilitaTodasPermissoes
        '
        Me.btnDesabilitaTodasPermissoes.Caption = "Desabilita todos"
        Me.btnDesabilitaTodasPermissoes.Glyph = CType(resources.GetObject("btnDesabilitaTodasPermissoes.Glyph"), System.Drawing.Image)
        Me.btnDesabilitaTodasPermissoes.Id = 6
        Me.btnDesabilitaTodasPermissoes.LargeGlyph = CType(resources.GetObject("btnDesabilitaTodasPermissoes.LargeGlyph"), System.Drawing.Image)
        Me.btnDesabilitaTodasPermissoes.Name = "btnDesabilitaTodasPermissoes"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 7
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 8
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 9
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 10
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 11
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnAlterar
        '
        Me.btnAlterar.Caption = "Alterar (F2)"
        Me.btnAlterar.Glyph = CType(resources.GetObject("btnAlterar.Glyph"), System.Drawing.Image)
        Me.btnAlterar.Id = 12
        Me.btnAlterar.LargeGlyph = CType(resources.GetObject("btnAlterar.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterar.Name = "btnAlterar"
        '
        'rpArquivoDigital
        '
        Me.rpArquivoDigital.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.rpgSelecionaTodos, Me.rpgDeselecionadaTodos, Me.RibbonPageGroup2, Me.rpgAlterar, Me.RibbonPageGroup4, Me.rpgImprimir, Me.rpgExpandir, Me.rpgContrair, Me.RibbonPageGroup3})
        Me.rpArquivoDigital.Name = "rpArquivoDigital"
        Me.rpArquivoDigital.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'rpgSelecionaTodos
        '
        Me.rpgSelecionaTodos.AllowTextClipping = False
        Me.rpgSelecionaTodos.ItemLinks.Add(Me.btnHabilitaTodasPermissoes)
        Me.rpgSelecionaTodos.Name = "rpgSelecionaTodos"
        Me.rpgSelecionaTodos.ShowCaptionButton = False
        '
        'rpgDeselecionadaTodos
        '
        Me.rpgDeselecionadaTodos.AllowTextClipping = False
        Me.rpgDeselecionadaTodos.ItemLinks.Add(Me.btnDesabilitaTodasPermissoes)
        Me.rpgDeselecionadaTodos.Name = "rpgDeselecionadaTodos"
        Me.rpgDeselecionadaTodos.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGravar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'rpgAlterar
        '
        Me.rpgAlterar.AllowTextClipping = False
        Me.rpgAlterar.ItemLinks.Add(Me.btnAlterar)
        Me.rpgAlterar.Name = "rpgAlterar"
        Me.rpgAlterar.ShowCaptionButton = False
        Me.rpgAlterar.Visible = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.btnImprimir)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        '
        'rpgExpandir
        '
        Me.rpgExpandir.AllowTextClipping = False
        Me.rpgExpandir.ItemLinks.Add(Me.btnExpandir)
        Me.rpgExpandir.Name = "rpgExpandir"
        Me.rpgExpandir.ShowCaptionButton = False
        '
        'rpgContrair
        '
        Me.rpgContrair.AllowTextClipping = False
        Me.rpgContrair.ItemLinks.Add(Me.btnContrair)
        Me.rpgContrair.Name = "rpgContrair"
        Me.rpgContrair.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsiGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 588)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcArquivoDigital
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'lcCadastroArquivoDigital
        '
        Me.lcCadastroArquivoDigital.AllowCustomizationMenu = False
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtNomeArquivo)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtNomeGaveta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtNomePasta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtCodigoPasta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtcodigoArquivo)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtcodigoGaveta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.grdControlPermissoes)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.tlListaArquivosCadastrados)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.txtDescricaoArquivo)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.cboPasta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.cboGaveta)
        Me.lcCadastroArquivoDigital.Controls.Add(Me.cboArquivo)
        Me.lcCadastroArquivoDigital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcCadastroArquivoDigital.Location = New System.Drawing.Point(0, 115)
        Me.lcCadastroArquivoDigital.Name = "lcCadastroArquivoDigital"
        Me.lcCadastroArquivoDigital.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(592, 390, 250, 350)
        Me.lcCadastroArquivoDigital.OptionsFocus.EnableAutoTabOrder = False
        Me.lcCadastroArquivoDigital.Root = Me.lcgCadastroArquivoDigital
        Me.lcCadastroArquivoDigital.Size = New System.Drawing.Size(1008, 473)
        Me.lcCadastroArquivoDigital.TabIndex = 2
        Me.lcCadastroArquivoDigital.Text = "LayoutControl1"
        '
        'txtNomeArquivo
        '
        Me.txtNomeArquivo.Location = New System.Drawing.Point(56, 18)
        Me.txtNomeArquivo.MenuManager = Me.rcArquivoDigital
        Me.txtNomeArquivo.Name = "txtNomeArquivo"
        Me.txtNomeArquivo.Size = New System.Drawing.Size(50, 20)
        Me.txtNomeArquivo.StyleController = Me.lcCadastroArquivoDigital
        Me.txtNomeArquivo.TabIndex = 14
        '
        'txtNomeGaveta
        '
        Me.txtNomeGaveta.Location = New System.Drawing.Point(428, 18)
        Me.txtNomeGaveta.MenuManager = Me.rcArquivoDigital
        Me.txtNomeGaveta.Name = "txtNomeGaveta"
        Me.txtNomeGaveta.Size = New System.Drawing.Size(50, 20)
        Me.txtNomeGaveta.StyleController = Me.lcCadastroArquivoDigital
        Me.txtNomeGaveta.TabIndex = 13
        '
        'txtNomePasta
        '
        Me.txtNomePasta.Location = New System.Drawing.Point(810, 18)
        Me.txtNomePasta.MenuManager = Me.rcArquivoDigital
        Me.txtNomePasta.Name = "txtNomePasta"
        Me.txtNomePasta.Size = New System.Drawing.Size(96, 20)
        Me.txtNomePasta.StyleController = Me.lcCadastroArquivoDigital
        Me.txtNomePasta.TabIndex = 12
        '
        'txtCodigoPasta
        '
        Me.txtCodigoPasta.Location = New System.Drawing.Point(756, 18)
        Me.txtCodigoPasta.MenuManager = Me.rcArquivoDigital
        Me.txtCodigoPasta.Name = "txtCodigoPasta"
        Me.txtCodigoPasta.Size = New System.Drawing.Size(50, 20)
        Me.txtCodigoPasta.StyleController = Me.lcCadastroArquivoDigital
        Me.txtCodigoPasta.TabIndex = 11
        '
        'txtcodigoArquivo
        '
        Me.txtcodigoArquivo.Location = New System.Drawing.Point(2, 18)
        Me.txtcodigoArquivo.MenuManager = Me.rcArquivoDigital
        Me.txtcodigoArquivo.Name = "txtcodigoArquivo"
        Me.txtcodigoArquivo.Size = New System.Drawing.Size(50, 20)
        Me.txtcodigoArquivo.StyleController = Me.lcCadastroArquivoDigital
        Me.txtcodigoArquivo.TabIndex = 10
        '
        'txtcodigoGaveta
        '
        Me.txtcodigoGaveta.Location = New System.Drawing.Point(374, 18)
        Me.txtcodigoGaveta.MenuManager = Me.rcArquivoDigital
        Me.txtcodigoGaveta.Name = "txtcodigoGaveta"
        Me.txtcodigoGaveta.Size = New System.Drawing.Size(50, 20)
        Me.txtcodigoGaveta.StyleController = Me.lcCadastroArquivoDigital
        Me.txtcodigoGaveta.TabIndex = 9
        '
        'grdControlPermissoes
        '
        Me.grdControlPermissoes.Location = New System.Drawing.Point(5, 70)
        Me.grdControlPermissoes.MainView = Me.grdViewPermissoes
        Me.grdControlPermissoes.MenuManager = Me.rcArquivoDigital
        Me.grdControlPermissoes.Name = "grdControlPermissoes"
        Me.grdControlPermissoes.Size = New System.Drawing.Size(207, 154)
        Me.grdControlPermissoes.TabIndex = 3
        Me.grdControlPermissoes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPermissoes})
        '
        'grdViewPermissoes
        '
        Me.grdViewPermissoes.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPermissoes.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdViewPermissoes.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPermissoes.Appearance.Row.Options.UseFont = True
        Me.grdViewPermissoes.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPermissoes.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdViewPermissoes.AppearancePrint.Row.Options.UseFont = True
        Me.grdViewPermissoes.GridControl = Me.grdControlPermissoes
        Me.grdViewPermissoes.Name = "grdViewPermissoes"
        '
        'tlListaArquivosCadastrados
        '
        Me.tlListaArquivosCadastrados.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivosCadastrados.Appearance.HeaderPanel.Options.UseFont = True
        Me.tlListaArquivosCadastrados.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivosCadastrados.Appearance.Row.Options.UseFont = True
        Me.tlListaArquivosCadastrados.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivosCadastrados.FormatConditions.AddRange(New DevExpress.XtraTreeList.StyleFormatConditions.StyleFormatCondition() {StyleFormatCondition1})
        Me.tlListaArquivosCadastrados.Location = New System.Drawing.Point(3, 257)
        Me.tlListaArquivosCadastrados.Name = "tlListaArquivosCadastrados"
        Me.tlListaArquivosCadastrados.Size = New System.Drawing.Size(1002, 213)
        Me.tlListaArquivosCadastrados.StateImageList = Me.ImageCollection1
        Me.tlListaArquivosCadastrados.TabIndex = 5
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "arquivoAzul16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "gavetaVerde16x16.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Folder.png")
        '
        'txtDescricaoArquivo
        '
        Me.txtDescricaoArquivo.Location = New System.Drawing.Point(219, 98)
        Me.txtDescricaoArquivo.MenuManager = Me.rcArquivoDigital
        Me.txtDescricaoArquivo.Name = "txtDescricaoArquivo"
        Me.txtDescricaoArquivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDescricaoArquivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDescricaoArquivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDescricaoArquivo.Properties.MaxLength = 500
        Me.txtDescricaoArquivo.Size = New System.Drawing.Size(781, 123)
        Me.txtDescricaoArquivo.StyleController = Me.lcCadastroArquivoDigital
        Me.txtDescricaoArquivo.TabIndex = 4
        Me.txtDescricaoArquivo.UseOptimizedRendering = True
        '
        'cboPasta
        '
        Me.cboPasta.EnterMoveNextControl = True
        Me.cboPasta.Location = New System.Drawing.Point(910, 18)
        Me.cboPasta.MenuManager = Me.rcArquivoDigital
        Me.cboPasta.Name = "cboPasta"
        Me.cboPasta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPasta.Properties.Appearance.Options.UseFont = True
        Me.cboPasta.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPasta.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboPasta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboPasta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboPasta.Properties.AutoComplete = False
        Me.cboPasta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPasta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPasta.Properties.MaxLength = 100
        Me.cboPasta.Size = New System.Drawing.Size(96, 20)
        Me.cboPasta.StyleController = Me.lcCadastroArquivoDigital
        Me.cboPasta.TabIndex = 2
        '
        'cboGaveta
        '
        Me.cboGaveta.EnterMoveNextControl = True
        Me.cboGaveta.Location = New System.Drawing.Point(482, 18)
        Me.cboGaveta.MenuManager = Me.rcArquivoDigital
        Me.cboGaveta.Name = "cboGaveta"
        Me.cboGaveta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaveta.Properties.Appearance.Options.UseFont = True
        Me.cboGaveta.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGaveta.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboGaveta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboGaveta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboGaveta.Properties.AutoComplete = False
        Me.cboGaveta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGaveta.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboGaveta.Properties.MaxLength = 100
        Me.cboGaveta.Size = New System.Drawing.Size(270, 20)
        Me.cboGaveta.StyleController = Me.lcCadastroArquivoDigital
        Me.cboGaveta.TabIndex = 1
        '
        'cboArquivo
        '
        Me.cboArquivo.EnterMoveNextControl = True
        Me.cboArquivo.Location = New System.Drawing.Point(110, 18)
        Me.cboArquivo.MenuManager = Me.rcArquivoDigital
        Me.cboArquivo.Name = "cboArquivo"
        Me.cboArquivo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboArquivo.Properties.Appearance.Options.UseFont = True
        Me.cboArquivo.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboArquivo.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cboArquivo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboArquivo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboArquivo.Properties.AutoComplete = False
        Me.cboArquivo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboArquivo.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboArquivo.Properties.MaxLength = 100
        Me.cboArquivo.Size = New System.Drawing.Size(260, 20)
        Me.cboArquivo.StyleController = Me.lcCadastroArquivoDigital
        Me.cboArquivo.TabIndex = 0
        '
        'lcgCadastroArquivoDigital
        '
        Me.lcgCadastroArquivoDigital.CustomizationFormText = "lcgCadastroArquivoDigital"
        Me.lcgCadastroArquivoDigital.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgCadastroArquivoDigital.GroupBordersVisible = False
        Me.lcgCadastroArquivoDigital.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciArquivo, Me.lciGaveta, Me.lciPasta, Me.lcgPermissaoGavetaPasta, Me.lcgArquivoCadastrados, Me.lcitxtcodigoGaveta, Me.lcitxtCodigoArquivo, Me.lcitxtCodigoPasta, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.lcgCadastroArquivoDigital.Location = New System.Drawing.Point(0, 0)
        Me.lcgCadastroArquivoDigital.Name = "lcgCadastroArquivoDigital"
        Me.lcgCadastroArquivoDigital.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgCadastroArquivoDigital.Size = New System.Drawing.Size(1008, 473)
        Me.lcgCadastroArquivoDigital.Text = "lcgCadastroArquivoDigital"
        Me.lcgCadastroArquivoDigital.TextVisible = False
        '
        'lciArquivo
        '
        Me.lciArquivo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciArquivo.AppearanceItemCaption.Options.UseFont = True
        Me.lciArquivo.Control = Me.cboArquivo
        Me.lciArquivo.CustomizationFormText = "Arquivo"
        Me.lciArquivo.Location = New System.Drawing.Point(108, 0)
        Me.lciArquivo.Name = "lciArquivo"
        Me.lciArquivo.Size = New System.Drawing.Size(264, 40)
        Me.lciArquivo.Text = "Nome Arquivo*"
        Me.lciArquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciArquivo.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciGaveta
        '
        Me.lciGaveta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciGaveta.AppearanceItemCaption.Options.UseFont = True
        Me.lciGaveta.Control = Me.cboGaveta
        Me.lciGaveta.CustomizationFormText = "Gaveta"
        Me.lciGaveta.Location = New System.Drawing.Point(480, 0)
        Me.lciGaveta.Name = "lciGaveta"
        Me.lciGaveta.Size = New System.Drawing.Size(274, 40)
        Me.lciGaveta.Text = "Gaveta*"
        Me.lciGaveta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGaveta.TextSize = New System.Drawing.Size(96, 13)
        '
        'lciPasta
        '
        Me.lciPasta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPasta.AppearanceItemCaption.Options.UseFont = True
        Me.lciPasta.Control = Me.cboPasta
        Me.lciPasta.CustomizationFormText = "Pasta"
        Me.lciPasta.Location = New System.Drawing.Point(908, 0)
        Me.lciPasta.Name = "lciPasta"
        Me.lciPasta.Size = New System.Drawing.Size(100, 40)
        Me.lciPasta.Text = "Pasta"
        Me.lciPasta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPasta.TextSize = New System.Drawing.Size(96, 13)
        '
        'lcgPermissaoGavetaPasta
        '
        Me.lcgPermissaoGavetaPasta.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgPermissaoGavetaPasta.AppearanceGroup.Options.UseFont = True
        Me.lcgPermissaoGavetaPasta.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgPermissaoGavetaPasta.AppearanceItemCaption.Options.UseFont = True
        Me.lcgPermissaoGavetaPasta.CaptionImage = CType(resources.GetObject("lcgPermissaoGavetaPasta.CaptionImage"), System.Drawing.Image)
        Me.lcgPermissaoGavetaPasta.CustomizationFormText = "Permissão Gaveta ou Pasta"
        Me.lcgPermissaoGavetaPasta.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcigrdListaPermissoes, Me.lcgDescricaoArquivo})
        Me.lcgPermissaoGavetaPasta.Location = New System.Drawing.Point(0, 40)
        Me.lcgPermissaoGavetaPasta.Name = "lcgPermissaoGavetaPasta"
        Me.lcgPermissaoGavetaPasta.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgPermissaoGavetaPasta.Size = New System.Drawing.Size(1008, 189)
        Me.lcgPermissaoGavetaPasta.Text = "Permissão Gaveta ou Pasta"
        '
        'lcigrdListaPermissoes
        '
        Me.lcigrdListaPermissoes.Control = Me.grdControlPermissoes
        Me.lcigrdListaPermissoes.CustomizationFormText = "lcigrdListaPermissoes"
        Me.lcigrdListaPermissoes.Location = New System.Drawing.Point(0, 0)
        Me.lcigrdListaPermissoes.Name = "lcigrdListaPermissoes"
        Me.lcigrdListaPermissoes.Size = New System.Drawing.Size(211, 158)
        Me.lcigrdListaPermissoes.Text = "lcigrdListaPermissoes"
        Me.lcigrdListaPermissoes.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcigrdListaPermissoes.TextSize = New System.Drawing.Size(0, 0)
        Me.lcigrdListaPermissoes.TextToControlDistance = 0
        Me.lcigrdListaPermissoes.TextVisible = False
        '
        'lcgDescricaoArquivo
        '
        Me.lcgDescricaoArquivo.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgDescricaoArquivo.AppearanceGroup.Options.UseFont = True
        Me.lcgDescricaoArquivo.CaptionImage = CType(resources.GetObject("lcgDescricaoArquivo.CaptionImage"), System.Drawing.Image)
        Me.lcgDescricaoArquivo.CustomizationFormText = "Descrição do Arquivo"
        Me.lcgDescricaoArquivo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDescricaoArquivo})
        Me.lcgDescricaoArquivo.Location = New System.Drawing.Point(211, 0)
        Me.lcgDescricaoArquivo.Name = "lcgDescricaoArquivo"
        Me.lcgDescricaoArquivo.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgDescricaoArquivo.Size = New System.Drawing.Size(791, 158)
        Me.lcgDescricaoArquivo.Text = "Descrição do Arquivo"
        '
        'lciDescricaoArquivo
        '
        Me.lciDescricaoArquivo.Control = Me.txtDescricaoArquivo
        Me.lciDescricaoArquivo.CustomizationFormText = "lciDescricaoArquivo"
        Me.lciDescricaoArquivo.Location = New System.Drawing.Point(0, 0)
        Me.lciDescricaoArquivo.MinSize = New System.Drawing.Size(14, 74)
        Me.lciDescricaoArquivo.Name = "lciDescricaoArquivo"
        Me.lciDescricaoArquivo.Size = New System.Drawing.Size(785, 127)
        Me.lciDescricaoArquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDescricaoArquivo.Text = "lciDescricaoArquivo"
        Me.lciDescricaoArquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDescricaoArquivo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciDescricaoArquivo.TextToControlDistance = 0
        Me.lciDescricaoArquivo.TextVisible = False
        '
        'lcgArquivoCadastrados
        '
        Me.lcgArquivoCadastrados.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcgArquivoCadastrados.AppearanceGroup.Options.UseFont = True
        Me.lcgArquivoCadastrados.CaptionImage = CType(resources.GetObject("lcgArquivoCadastrados.CaptionImage"), System.Drawing.Image)
        Me.lcgArquivoCadastrados.CustomizationFormText = "Arquivos Cadastrados"
        Me.lcgArquivoCadastrados.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciArquivosCadastrados})
        Me.lcgArquivoCadastrados.Location = New System.Drawing.Point(0, 229)
        Me.lcgArquivoCadastrados.Name = "lcgArquivoCadastrados"
        Me.lcgArquivoCadastrados.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgArquivoCadastrados.Size = New System.Drawing.Size(1008, 244)
        Me.lcgArquivoCadastrados.Text = "Arquivos Cadastrados"
        '
        'lciArquivosCadastrados
        '
        Me.lciArquivosCadastrados.Control = Me.tlListaArquivosCadastrados
        Me.lciArquivosCadastrados.CustomizationFormText = "lciArquivosCadastrados"
        Me.lciArquivosCadastrados.Location = New System.Drawing.Point(0, 0)
        Me.lciArquivosCadastrados.MinSize = New System.Drawing.Size(100, 20)
        Me.lciArquivosCadastrados.Name = "lciArquivosCadastrados"
        Me.lciArquivosCadastrados.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lciArquivosCadastrados.Size = New System.Drawing.Size(1002, 213)
        Me.lciArquivosCadastrados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciArquivosCadastrados.Text = "lciArquivosCadastrados"
        Me.lciArquivosCadastrados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciArquivosCadastrados.TextSize = New System.Drawing.Size(0, 0)
        Me.lciArquivosCadastrados.TextToControlDistance = 0
        Me.lciArquivosCadastrados.TextVisible = False
        '
        'lcitxtcodigoGaveta
        '
        Me.lcitxtcodigoGaveta.Control = Me.txtcodigoGaveta
        Me.lcitxtcodigoGaveta.CustomizationFormText = "lcitxtcodigoGaveta"
        Me.lcitxtcodigoGaveta.Location = New System.Drawing.Point(372, 0)
        Me.lcitxtcodigoGaveta.MaxSize = New System.Drawing.Size(54, 40)
        Me.lcitxtcodigoGaveta.MinSize = New System.Drawing.Size(54, 40)
        Me.lcitxtcodigoGaveta.Name = "lcitxtcodigoGaveta"
        Me.lcitxtcodigoGaveta.Size = New System.Drawing.Size(54, 40)
        Me.lcitxtcodigoGaveta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtcodigoGaveta.Text = "lcitxtcodigoGaveta"
        Me.lcitxtcodigoGaveta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtcodigoGaveta.TextSize = New System.Drawing.Size(96, 13)
        Me.lcitxtcodigoGaveta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtCodigoArquivo
        '
        Me.lcitxtCodigoArquivo.Control = Me.txtcodigoArquivo
        Me.lcitxtCodigoArquivo.CustomizationFormText = "lcitxtCodigoArquivo"
        Me.lcitxtCodigoArquivo.Location = New System.Drawing.Point(0, 0)
        Me.lcitxtCodigoArquivo.MaxSize = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoArquivo.MinSize = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoArquivo.Name = "lcitxtCodigoArquivo"
        Me.lcitxtCodigoArquivo.Size = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoArquivo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCodigoArquivo.Text = "lcitxtCodigoArquivo"
        Me.lcitxtCodigoArquivo.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCodigoArquivo.TextSize = New System.Drawing.Size(96, 13)
        Me.lcitxtCodigoArquivo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lcitxtCodigoPasta
        '
        Me.lcitxtCodigoPasta.Control = Me.txtCodigoPasta
        Me.lcitxtCodigoPasta.CustomizationFormText = "lcitxtCodigoPasta"
        Me.lcitxtCodigoPasta.Location = New System.Drawing.Point(754, 0)
        Me.lcitxtCodigoPasta.MaxSize = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoPasta.MinSize = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoPasta.Name = "lcitxtCodigoPasta"
        Me.lcitxtCodigoPasta.Size = New System.Drawing.Size(54, 40)
        Me.lcitxtCodigoPasta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lcitxtCodigoPasta.Text = "lcitxtCodigoPasta"
        Me.lcitxtCodigoPasta.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcitxtCodigoPasta.TextSize = New System.Drawing.Size(96, 13)
        Me.lcitxtCodigoPasta.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtNomePasta
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(808, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(100, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtNomeGaveta
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(426, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtNomeArquivo
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(54, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_cadastro_arquivo_digital
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 613)
        Me.Controls.Add(Me.lcCadastroArquivoDigital)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcArquivoDigital)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 651)
        Me.Name = "frm_cadastro_arquivo_digital"
        Me.ShowInTaskbar = False
        Me.Text = "Arquivo Digital"
        CType(Me.rcArquivoDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCadastroArquivoDigital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcCadastroArquivoDigital.ResumeLayout(False)
        CType(Me.txtNomeArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomeGaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomePasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigoArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcodigoGaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPermissoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPermissoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlListaArquivosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescricaoArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPasta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGaveta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboArquivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgCadastroArquivoDigital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPermissaoGavetaPasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcigrdListaPermissoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDescricaoArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDescricaoArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgArquivoCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciArquivosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtcodigoGaveta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCodigoArquivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcitxtCodigoPasta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
