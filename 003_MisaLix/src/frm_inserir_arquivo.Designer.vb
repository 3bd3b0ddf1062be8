Partial Class frm_inserir_arquivo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_inserir_arquivo))
        Me.rcInserirArquivoImagem = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.bstGw = New DevExpress.XtraBars.BarStaticItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.btnScannear = New DevExpress.XtraBars.BarButtonItem()
        Me.cmbModelo = New DevExpress.XtraBars.BarEditItem()
        Me.ricmbModelo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterar = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgGravar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgAlterar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExcluir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgEscanner = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgEnviarEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgExpandir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgContrair = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.recEditorTextoImagem = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PdfVExibirImagem = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.lcInserirArquivoImagem = New DevExpress.XtraLayout.LayoutControl()
        Me.dtpDataInclusao = New DevExpress.XtraEditors.DateEdit()
        Me.txtTituloInclusao = New DevExpress.XtraEditors.TextEdit()
        Me.tlListaArquivos = New DevExpress.XtraTreeList.TreeList()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.lcgInserirArquivosImagem = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPdfVExibirImagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcirecEditorTextoImagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabArquivoImagem = New DevExpress.XtraTab.XtraTabControl()
        Me.tab_insercao = New DevExpress.XtraTab.XtraTabPage()
        Me.tab_pesquisa = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmbPesquisarData = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.recPesquisaArquivo = New DevExpress.XtraRichEdit.RichEditControl()
        Me.btnProcuraCriterio = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.cmbOpcoes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tlArquivosPesquisa = New DevExpress.XtraTreeList.TreeList()
        Me.PdfViewerPesquisa = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.btnPeriodo = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrImg = New System.Windows.Forms.Timer(Me.components)
        CType(Me.rcInserirArquivoImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricmbModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcInserirArquivoImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcInserirArquivoImagem.SuspendLayout()
        CType(Me.dtpDataInclusao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataInclusao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloInclusao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlListaArquivos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgInserirArquivosImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPdfVExibirImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcirecEditorTextoImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabArquivoImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabArquivoImagem.SuspendLayout()
        Me.tab_insercao.SuspendLayout()
        Me.tab_pesquisa.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cmbPesquisarData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcoes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tlArquivosPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rcInserirArquivoImagem
        '
        Me.rcInserirArquivoImagem.ExpandCollapseItem.Id = 0
        Me.rcInserirArquivoImagem.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcInserirArquivoImagem.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnVoltar, Me.bstGw, Me.btnExpandir, Me.btnContrair, Me.btnScannear, Me.cmbModelo, Me.lblEmpresa, Me.btnImprimir, Me.btnExcluir, Me.btnEnviarEmail, Me.btnAlterar})
        Me.rcInserirArquivoImagem.Location = New System.Drawing.Point(0, 0)
        Me.rcInserirArquivoImagem.MaxItemId = 16
        Me.rcInserirArquivoImagem.Name = "rcInserirArquivoImagem"
        Me.rcInserirArquivoImagem.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.rcInserirArquivoImagem.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricmbModelo})
        Me.rcInserirArquivoImagem.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcInserirArquivoImagem.ShowCategoryInCaption = False
        Me.rcInserirArquivoImagem.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcInserirArquivoImagem.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.rcInserirArquivoImagem.ShowToolbarCustomizeItem = False
        Me.rcInserirArquivoImagem.Size = New System.Drawing.Size(1008, 115)
        Me.rcInserirArquivoImagem.StatusBar = Me.RibbonStatusBar1
        Me.rcInserirArquivoImagem.Toolbar.ShowCustomizeItem = False
        Me.rcInserirArquivoImagem.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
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
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar (Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 3
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'bstGw
        '
        Me.bstGw.Caption = "Gw"
        Me.bstGw.Id = 4
        Me.bstGw.Name = "bstGw"
        Me.bstGw.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 6
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 7
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'btnScannear
        '
        Me.btnScannear.Caption = "Escanear"
        Me.btnScannear.Id = 8
        Me.btnScannear.LargeGlyph = My.Resources.Resources.scanner32x32
        Me.btnScannear.Name = "btnScannear"
        '
        'cmbModelo
        '
        Me.cmbModelo.Caption = "Modelo(s)"
        Me.cmbModelo.Edit = Me.ricmbModelo
        Me.cmbModelo.Id = 9
        Me.cmbModelo.Name = "cmbModelo"
        Me.cmbModelo.Width = 150
        '
        'ricmbModelo
        '
        Me.ricmbModelo.AutoHeight = False
        Me.ricmbModelo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricmbModelo.Name = "ricmbModelo"
        Me.ricmbModelo.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 11
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.LargeGlyphDisabled = CType(resources.GetObject("lblEmpresa.LargeGlyphDisabled"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 12
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 13
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        '
        'btnEnviarEmail
        '
        Me.btnEnviarEmail.Caption = "Enviar Email"
        Me.btnEnviarEmail.Glyph = CType(resources.GetObject("btnEnviarEmail.Glyph"), System.Drawing.Image)
        Me.btnEnviarEmail.Id = 14
        Me.btnEnviarEmail.LargeGlyph = CType(resources.GetObject("btnEnviarEmail.LargeGlyph"), System.Drawing.Image)
        Me.btnEnviarEmail.Name = "btnEnviarEmail"
        '
        'btnAlterar
        '
        Me.btnAlterar.Caption = "Alterar (F2)"
        Me.btnAlterar.Glyph = CType(resources.GetObject("btnAlterar.Glyph"), System.Drawing.Image)
        Me.btnAlterar.Id = 15
        Me.btnAlterar.LargeGlyph = CType(resources.GetObject("btnAlterar.LargeGlyph"), System.Drawing.Image)
        Me.btnAlterar.Name = "btnAlterar"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgNovo, Me.rpgGravar, Me.rpgAlterar, Me.rpgExcluir, Me.rpgEscanner, Me.rpgImprimir, Me.rpgEnviarEmail, Me.rpgExpandir, Me.rpgContrair, Me.rpgVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'rpgNovo
        '
        Me.rpgNovo.AllowTextClipping = False
        Me.rpgNovo.ItemLinks.Add(Me.btnNovo)
        Me.rpgNovo.Name = "rpgNovo"
        Me.rpgNovo.ShowCaptionButton = False
        '
        'rpgGravar
        '
        Me.rpgGravar.AllowTextClipping = False
        Me.rpgGravar.ItemLinks.Add(Me.btnGravar)
        Me.rpgGravar.Name = "rpgGravar"
        Me.rpgGravar.ShowCaptionButton = False
        '
        'rpgAlterar
        '
        Me.rpgAlterar.AllowTextClipping = False
        Me.rpgAlterar.ItemLinks.Add(Me.btnAlterar)
        Me.rpgAlterar.Name = "rpgAlterar"
        Me.rpgAlterar.ShowCaptionButton = False
        Me.rpgAlterar.Visible = False
        '
        'rpgExcluir
        '
        Me.rpgExcluir.AllowTextClipping = False
        Me.rpgExcluir.ItemLinks.Add(Me.btnExcluir)
        Me.rpgExcluir.Name = "rpgExcluir"
        Me.rpgExcluir.ShowCaptionButton = False
        Me.rpgExcluir.Visible = False
        '
        'rpgEscanner
        '
        Me.rpgEscanner.AllowTextClipping = False
        Me.rpgEscanner.ItemLinks.Add(Me.btnScannear)
        Me.rpgEscanner.ItemLinks.Add(Me.cmbModelo)
        Me.rpgEscanner.Name = "rpgEscanner"
        Me.rpgEscanner.ShowCaptionButton = False
        '
        'rpgImprimir
        '
        Me.rpgImprimir.AllowTextClipping = False
        Me.rpgImprimir.ItemLinks.Add(Me.btnImprimir, True)
        Me.rpgImprimir.Name = "rpgImprimir"
        Me.rpgImprimir.ShowCaptionButton = False
        '
        'rpgEnviarEmail
        '
        Me.rpgEnviarEmail.AllowTextClipping = False
        Me.rpgEnviarEmail.ItemLinks.Add(Me.btnEnviarEmail)
        Me.rpgEnviarEmail.Name = "rpgEnviarEmail"
        Me.rpgEnviarEmail.ShowCaptionButton = False
        Me.rpgEnviarEmail.Visible = False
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
        'rpgVoltar
        '
        Me.rpgVoltar.AllowTextClipping = False
        Me.rpgVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.rpgVoltar.Name = "rpgVoltar"
        Me.rpgVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bstGw)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 588)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.rcInserirArquivoImagem
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'recEditorTextoImagem
        '
        Me.recEditorTextoImagem.Location = New System.Drawing.Point(2, 275)
        Me.recEditorTextoImagem.MenuManager = Me.rcInserirArquivoImagem
        Me.recEditorTextoImagem.Name = "recEditorTextoImagem"
        Me.recEditorTextoImagem.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.recEditorTextoImagem.Options.MailMerge.KeepLastParagraph = False
        Me.recEditorTextoImagem.Size = New System.Drawing.Size(998, 168)
        Me.recEditorTextoImagem.TabIndex = 3
        Me.recEditorTextoImagem.Text = "RichEditControl1"
        '
        'PdfVExibirImagem
        '
        Me.PdfVExibirImagem.Location = New System.Drawing.Point(2, 92)
        Me.PdfVExibirImagem.Name = "PdfVExibirImagem"
        Me.PdfVExibirImagem.Size = New System.Drawing.Size(562, 163)
        Me.PdfVExibirImagem.TabIndex = 4
        '
        'lcInserirArquivoImagem
        '
        Me.lcInserirArquivoImagem.AllowCustomizationMenu = False
        Me.lcInserirArquivoImagem.Controls.Add(Me.dtpDataInclusao)
        Me.lcInserirArquivoImagem.Controls.Add(Me.txtTituloInclusao)
        Me.lcInserirArquivoImagem.Controls.Add(Me.tlListaArquivos)
        Me.lcInserirArquivoImagem.Controls.Add(Me.recEditorTextoImagem)
        Me.lcInserirArquivoImagem.Controls.Add(Me.PdfVExibirImagem)
        Me.lcInserirArquivoImagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcInserirArquivoImagem.Location = New System.Drawing.Point(0, 0)
        Me.lcInserirArquivoImagem.Name = "lcInserirArquivoImagem"
        Me.lcInserirArquivoImagem.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(598, 320, 250, 350)
        Me.lcInserirArquivoImagem.OptionsFocus.EnableAutoTabOrder = False
        Me.lcInserirArquivoImagem.Root = Me.lcgInserirArquivosImagem
        Me.lcInserirArquivoImagem.Size = New System.Drawing.Size(1002, 445)
        Me.lcInserirArquivoImagem.TabIndex = 4
        Me.lcInserirArquivoImagem.Text = "LayoutControl1"
        '
        'dtpDataInclusao
        '
        Me.dtpDataInclusao.EditValue = Nothing
        Me.dtpDataInclusao.EnterMoveNextControl = True
        Me.dtpDataInclusao.Location = New System.Drawing.Point(871, 46)
        Me.dtpDataInclusao.MenuManager = Me.rcInserirArquivoImagem
        Me.dtpDataInclusao.Name = "dtpDataInclusao"
        Me.dtpDataInclusao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataInclusao.Properties.Appearance.Options.UseFont = True
        Me.dtpDataInclusao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpDataInclusao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpDataInclusao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInclusao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataInclusao.Size = New System.Drawing.Size(126, 20)
        Me.dtpDataInclusao.StyleController = Me.lcInserirArquivoImagem
        Me.dtpDataInclusao.TabIndex = 1
        '
        'txtTituloInclusao
        '
        Me.txtTituloInclusao.EnterMoveNextControl = True
        Me.txtTituloInclusao.Location = New System.Drawing.Point(5, 46)
        Me.txtTituloInclusao.MenuManager = Me.rcInserirArquivoImagem
        Me.txtTituloInclusao.Name = "txtTituloInclusao"
        Me.txtTituloInclusao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloInclusao.Properties.Appearance.Options.UseFont = True
        Me.txtTituloInclusao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTituloInclusao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTituloInclusao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTituloInclusao.Properties.MaxLength = 100
        Me.txtTituloInclusao.Size = New System.Drawing.Size(862, 20)
        Me.txtTituloInclusao.StyleController = Me.lcInserirArquivoImagem
        Me.txtTituloInclusao.TabIndex = 0
        '
        'tlListaArquivos
        '
        Me.tlListaArquivos.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivos.Appearance.HeaderPanel.Options.UseFont = True
        Me.tlListaArquivos.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivos.Appearance.Row.Options.UseFont = True
        Me.tlListaArquivos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlListaArquivos.Location = New System.Drawing.Point(568, 92)
        Me.tlListaArquivos.Name = "tlListaArquivos"
        Me.tlListaArquivos.Size = New System.Drawing.Size(432, 163)
        Me.tlListaArquivos.StateImageList = Me.ImageCollection1
        Me.tlListaArquivos.TabIndex = 5
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "arquivoAzul16x16.png")
        Me.ImageCollection1.Images.SetKeyName(1, "gavetaVerde16x16.png")
        Me.ImageCollection1.Images.SetKeyName(2, "Folder.png")
        Me.ImageCollection1.InsertImage(Global.PrintRibbonControllerResources.RibbonPrintPreview_ExportPdf, "RibbonPrintPreview_ExportPdf", GetType(Global.PrintRibbonControllerResources), 3)
        Me.ImageCollection1.Images.SetKeyName(3, "RibbonPrintPreview_ExportPdf")
        '
        'lcgInserirArquivosImagem
        '
        Me.lcgInserirArquivosImagem.CustomizationFormText = "lcgInserirArquivosImagem"
        Me.lcgInserirArquivosImagem.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgInserirArquivosImagem.GroupBordersVisible = False
        Me.lcgInserirArquivosImagem.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPdfVExibirImagem, Me.lcirecEditorTextoImagem, Me.LayoutControlItem1, Me.LayoutControlGroup1})
        Me.lcgInserirArquivosImagem.Location = New System.Drawing.Point(0, 0)
        Me.lcgInserirArquivosImagem.Name = "lcgInserirArquivosImagem"
        Me.lcgInserirArquivosImagem.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lcgInserirArquivosImagem.Size = New System.Drawing.Size(1002, 445)
        Me.lcgInserirArquivosImagem.Text = "lcgInserirArquivosImagem"
        Me.lcgInserirArquivosImagem.TextVisible = False
        '
        'lciPdfVExibirImagem
        '
        Me.lciPdfVExibirImagem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lciPdfVExibirImagem.AppearanceItemCaption.Options.UseFont = True
        Me.lciPdfVExibirImagem.Control = Me.PdfVExibirImagem
        Me.lciPdfVExibirImagem.CustomizationFormText = "PDF da digitalização"
        Me.lciPdfVExibirImagem.Image = CType(resources.GetObject("lciPdfVExibirImagem.Image"), System.Drawing.Image)
        Me.lciPdfVExibirImagem.Location = New System.Drawing.Point(0, 71)
        Me.lciPdfVExibirImagem.Name = "lciPdfVExibirImagem"
        Me.lciPdfVExibirImagem.Size = New System.Drawing.Size(566, 186)
        Me.lciPdfVExibirImagem.Text = "PDF da digitalização"
        Me.lciPdfVExibirImagem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPdfVExibirImagem.TextSize = New System.Drawing.Size(147, 16)
        '
        'lcirecEditorTextoImagem
        '
        Me.lcirecEditorTextoImagem.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcirecEditorTextoImagem.AppearanceItemCaption.Options.UseFont = True
        Me.lcirecEditorTextoImagem.Control = Me.recEditorTextoImagem
        Me.lcirecEditorTextoImagem.CustomizationFormText = "Editor de Imagem e Texto"
        Me.lcirecEditorTextoImagem.Location = New System.Drawing.Point(0, 257)
        Me.lcirecEditorTextoImagem.Name = "lcirecEditorTextoImagem"
        Me.lcirecEditorTextoImagem.Size = New System.Drawing.Size(1002, 188)
        Me.lcirecEditorTextoImagem.Text = "Editor de Imagem e Texto"
        Me.lcirecEditorTextoImagem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lcirecEditorTextoImagem.TextSize = New System.Drawing.Size(147, 13)
        Me.lcirecEditorTextoImagem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.tlListaArquivos
        Me.LayoutControlItem1.CustomizationFormText = "Arquivos"
        Me.LayoutControlItem1.Image = My.Resources.Resources.arquivoAzul16x16
        Me.LayoutControlItem1.Location = New System.Drawing.Point(566, 71)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(436, 186)
        Me.LayoutControlItem1.Text = "Arquivos"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(147, 16)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.CaptionImage = CType(resources.GetObject("LayoutControlGroup1.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup1.CustomizationFormText = "Dados Arquivo"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 71)
        Me.LayoutControlGroup1.Text = "Dados Arquivo"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.txtTituloInclusao
        Me.LayoutControlItem3.CustomizationFormText = "Título"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(866, 40)
        Me.LayoutControlItem3.Text = "Título"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(147, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.dtpDataInclusao
        Me.LayoutControlItem5.CustomizationFormText = "Data"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(866, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(130, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Data de competência"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(147, 13)
        '
        'TabArquivoImagem
        '
        Me.TabArquivoImagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabArquivoImagem.Location = New System.Drawing.Point(0, 115)
        Me.TabArquivoImagem.Name = "TabArquivoImagem"
        Me.TabArquivoImagem.SelectedTabPage = Me.tab_insercao
        Me.TabArquivoImagem.Size = New System.Drawing.Size(1008, 473)
        Me.TabArquivoImagem.TabIndex = 7
        Me.TabArquivoImagem.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tab_insercao, Me.tab_pesquisa})
        '
        'tab_insercao
        '
        Me.tab_insercao.Controls.Add(Me.lcInserirArquivoImagem)
        Me.tab_insercao.Name = "tab_insercao"
        Me.tab_insercao.Size = New System.Drawing.Size(1002, 445)
        Me.tab_insercao.Text = "Inserção"
        '
        'tab_pesquisa
        '
        Me.tab_pesquisa.Controls.Add(Me.LayoutControl1)
        Me.tab_pesquisa.Name = "tab_pesquisa"
        Me.tab_pesquisa.Size = New System.Drawing.Size(1002, 445)
        Me.tab_pesquisa.Text = "Pesquisa"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.cmbPesquisarData)
        Me.LayoutControl1.Controls.Add(Me.recPesquisaArquivo)
        Me.LayoutControl1.Controls.Add(Me.btnProcuraCriterio)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.cmbOpcoes)
        Me.LayoutControl1.Controls.Add(Me.tlArquivosPesquisa)
        Me.LayoutControl1.Controls.Add(Me.PdfViewerPesquisa)
        Me.LayoutControl1.Controls.Add(Me.btnPeriodo)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicial)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(603, 362, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 445)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmbPesquisarData
        '
        Me.cmbPesquisarData.Location = New System.Drawing.Point(5, 46)
        Me.cmbPesquisarData.MenuManager = Me.rcInserirArquivoImagem
        Me.cmbPesquisarData.Name = "cmbPesquisarData"
        Me.cmbPesquisarData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPesquisarData.Properties.Appearance.Options.UseFont = True
        Me.cmbPesquisarData.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPesquisarData.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbPesquisarData.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbPesquisarData.Properties.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPesquisarData.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPesquisarData.Properties.AppearanceFocused.Options.UseFont = True
        Me.cmbPesquisarData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPesquisarData.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbPesquisarData.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPesquisarData.Size = New System.Drawing.Size(110, 20)
        Me.cmbPesquisarData.StyleController = Me.LayoutControl1
        Me.cmbPesquisarData.TabIndex = 13
        '
        'recPesquisaArquivo
        '
        Me.recPesquisaArquivo.Location = New System.Drawing.Point(341, 222)
        Me.recPesquisaArquivo.MenuManager = Me.rcInserirArquivoImagem
        Me.recPesquisaArquivo.Name = "recPesquisaArquivo"
        Me.recPesquisaArquivo.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.recPesquisaArquivo.Options.MailMerge.KeepLastParagraph = False
        Me.recPesquisaArquivo.Size = New System.Drawing.Size(659, 221)
        Me.recPesquisaArquivo.TabIndex = 12
        Me.recPesquisaArquivo.Text = "RichEditControl1"
        '
        'btnProcuraCriterio
        '
        Me.btnProcuraCriterio.Image = CType(resources.GetObject("btnProcuraCriterio.Image"), System.Drawing.Image)
        Me.btnProcuraCriterio.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcuraCriterio.Location = New System.Drawing.Point(965, 46)
        Me.btnProcuraCriterio.Name = "btnProcuraCriterio"
        Me.btnProcuraCriterio.Size = New System.Drawing.Size(32, 23)
        Me.btnProcuraCriterio.StyleController = Me.LayoutControl1
        Me.btnProcuraCriterio.TabIndex = 11
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(529, 46)
        Me.txtCriterio.MenuManager = Me.rcInserirArquivoImagem
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCriterio.Size = New System.Drawing.Size(432, 20)
        Me.txtCriterio.StyleController = Me.LayoutControl1
        Me.txtCriterio.TabIndex = 10
        '
        'cmbOpcoes
        '
        Me.cmbOpcoes.EnterMoveNextControl = True
        Me.cmbOpcoes.Location = New System.Drawing.Point(395, 46)
        Me.cmbOpcoes.MenuManager = Me.rcInserirArquivoImagem
        Me.cmbOpcoes.Name = "cmbOpcoes"
        Me.cmbOpcoes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcoes.Properties.Appearance.Options.UseFont = True
        Me.cmbOpcoes.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOpcoes.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbOpcoes.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbOpcoes.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbOpcoes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOpcoes.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbOpcoes.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOpcoes.Size = New System.Drawing.Size(130, 20)
        Me.cmbOpcoes.StyleController = Me.LayoutControl1
        Me.cmbOpcoes.TabIndex = 9
        '
        'tlArquivosPesquisa
        '
        Me.tlArquivosPesquisa.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlArquivosPesquisa.Appearance.HeaderPanel.Options.UseFont = True
        Me.tlArquivosPesquisa.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlArquivosPesquisa.Appearance.Row.Options.UseFont = True
        Me.tlArquivosPesquisa.AppearancePrint.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlArquivosPesquisa.AppearancePrint.HeaderPanel.Options.UseFont = True
        Me.tlArquivosPesquisa.AppearancePrint.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlArquivosPesquisa.AppearancePrint.Row.Options.UseFont = True
        Me.tlArquivosPesquisa.Location = New System.Drawing.Point(590, 95)
        Me.tlArquivosPesquisa.Name = "tlArquivosPesquisa"
        Me.tlArquivosPesquisa.Size = New System.Drawing.Size(410, 123)
        Me.tlArquivosPesquisa.StateImageList = Me.ImageCollection1
        Me.tlArquivosPesquisa.TabIndex = 8
        '
        'PdfViewerPesquisa
        '
        Me.PdfViewerPesquisa.Location = New System.Drawing.Point(2, 95)
        Me.PdfViewerPesquisa.Name = "PdfViewerPesquisa"
        Me.PdfViewerPesquisa.Size = New System.Drawing.Size(584, 123)
        Me.PdfViewerPesquisa.TabIndex = 7
        '
        'btnPeriodo
        '
        Me.btnPeriodo.Image = CType(resources.GetObject("btnPeriodo.Image"), System.Drawing.Image)
        Me.btnPeriodo.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnPeriodo.Location = New System.Drawing.Point(353, 46)
        Me.btnPeriodo.Name = "btnPeriodo"
        Me.btnPeriodo.Size = New System.Drawing.Size(32, 23)
        Me.btnPeriodo.StyleController = Me.LayoutControl1
        Me.btnPeriodo.TabIndex = 6
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = Nothing
        Me.dtpFinal.Location = New System.Drawing.Point(236, 46)
        Me.dtpFinal.MenuManager = Me.rcInserirArquivoImagem
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtpFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(113, 20)
        Me.dtpFinal.StyleController = Me.LayoutControl1
        Me.dtpFinal.TabIndex = 5
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = Nothing
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(119, 46)
        Me.dtpInicial.MenuManager = Me.rcInserirArquivoImagem
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceDropDown.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.AppearanceDropDown.Options.UseFont = True
        Me.dtpInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(113, 20)
        Me.dtpInicial.StyleController = Me.LayoutControl1
        Me.dtpInicial.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlGroup4, Me.LayoutControlItem12})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1002, 445)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup3.CustomizationFormText = "Seleção Periodo"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem13})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(390, 74)
        Me.LayoutControlGroup3.Text = "Seleção Periodo"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.dtpInicial
        Me.LayoutControlItem2.CustomizationFormText = "Data Inicial"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(114, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(117, 43)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Data Inicial"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.dtpFinal
        Me.LayoutControlItem4.CustomizationFormText = "Data Final"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(117, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(117, 43)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Data Final"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnPeriodo
        Me.LayoutControlItem6.CustomizationFormText = " "
        Me.LayoutControlItem6.Location = New System.Drawing.Point(348, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = " "
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.cmbPesquisarData
        Me.LayoutControlItem13.CustomizationFormText = "Por data de"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(114, 43)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Tag = ""
        Me.LayoutControlItem13.Text = "Período por"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.PdfViewerPesquisa
        Me.LayoutControlItem7.CustomizationFormText = "Visualização do PDF"
        Me.LayoutControlItem7.Image = CType(resources.GetObject("LayoutControlItem7.Image"), System.Drawing.Image)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 74)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(588, 146)
        Me.LayoutControlItem7.Text = "Visualização do PDF"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(336, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.tlArquivosPesquisa
        Me.LayoutControlItem8.CustomizationFormText = "Arquivos"
        Me.LayoutControlItem8.Image = My.Resources.Resources.arquivoAzul16x16
        Me.LayoutControlItem8.Location = New System.Drawing.Point(588, 74)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(414, 146)
        Me.LayoutControlItem8.Text = "Arquivos (Delete=Exclui Duplo-Click ou Enter=Visualiza)"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(336, 16)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup4.CustomizationFormText = "Critério"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem9})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(390, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(612, 74)
        Me.LayoutControlGroup4.Text = "Critério"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnProcuraCriterio
        Me.LayoutControlItem11.CustomizationFormText = " "
        Me.LayoutControlItem11.Location = New System.Drawing.Point(570, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(36, 43)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = " "
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtCriterio
        Me.LayoutControlItem10.CustomizationFormText = "Critério"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(134, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(436, 43)
        Me.LayoutControlItem10.Text = "Critério"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmbOpcoes
        Me.LayoutControlItem9.CustomizationFormText = "Opções"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(134, 43)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Opções"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(336, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.recPesquisaArquivo
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 220)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1002, 225)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(336, 13)
        Me.LayoutControlItem12.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frm_inserir_arquivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 613)
        Me.Controls.Add(Me.TabArquivoImagem)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.rcInserirArquivoImagem)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1024, 651)
        Me.Name = "frm_inserir_arquivo"
        Me.ShowInTaskbar = False
        Me.Text = "Inserir Arquivo/ Imagem"
        CType(Me.rcInserirArquivoImagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricmbModelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcInserirArquivoImagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcInserirArquivoImagem.ResumeLayout(False)
        CType(Me.dtpDataInclusao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataInclusao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTituloInclusao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlListaArquivos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgInserirArquivosImagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPdfVExibirImagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcirecEditorTextoImagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabArquivoImagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabArquivoImagem.ResumeLayout(False)
        Me.tab_insercao.ResumeLayout(False)
        Me.tab_pesquisa.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cmbPesquisarData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOpcoes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tlArquivosPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
