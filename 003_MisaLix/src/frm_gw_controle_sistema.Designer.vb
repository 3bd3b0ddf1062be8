Partial Class frm_gw_controle_sistema
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gw_controle_sistema))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        ToolTipSeparatorItem1 = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnAtivarEmuladorEcf = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarAnaliseMs = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirAnaliseMS = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeraAnaliseDesativados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirAnaliseDesativados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirAnalise = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeraMS = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesativadosGw = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClientesAtivos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandirGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrairGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnLatitudeSelecionado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLatitudeTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLicencaEcommerce = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatContingencia = New DevExpress.XtraBars.BarSubItem()
        Me.btnAtivarSatContingencia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesativaSatContingencia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnGerencialAtivar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerencialDesativar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnNfeAtivar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNfeDesativar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNfeSomente = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoLatitude = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.gruSatContingencia = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoModoGerencial = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEcommerce = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoNfe = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoAnalise = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.Aba_Licenca = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblChave = New DevExpress.XtraEditors.LabelControl()
        Me.lblDataVenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblConsultor = New DevExpress.XtraEditors.LabelControl()
        Me.lblRevenda = New DevExpress.XtraEditors.LabelControl()
        Me.lblVencimentoSoftware = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaPagamento = New DevExpress.XtraEditors.LabelControl()
        Me.lblValorManutencao = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlLicenca = New DevExpress.XtraGrid.GridControl()
        Me.grdViewLicenca = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtOcorrencia = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlAnalise = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAnalise = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lygPai = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycValorManutencao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tab_DadosLicenca = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.Aba_LicencaCliente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_HistoricoCliente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_AnaliseMS = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_ocorrencia = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.Aba_Licenca.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAnalise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lygPai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycValorManutencao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab_DadosLicenca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_LicencaCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_HistoricoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_AnaliseMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aba_ocorrencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnAtivarEmuladorEcf, Me.btnVoltar, Me.btnGerarAnaliseMs, Me.btnImprimirAnaliseMS, Me.btnGeraAnaliseDesativados, Me.btnImprimirAnaliseDesativados, Me.btnImprimirAnalise, Me.btnGeraMS, Me.btnDesativadosGw, Me.btnClientesAtivos, Me.btnExpandirGrupos, Me.btnContrairGrupos, Me.BarSubItem1, Me.btnLatitudeSelecionado, Me.btnLatitudeTodos, Me.btnLicencaEcommerce, Me.btnSatContingencia, Me.btnAtivarSatContingencia, Me.BarButtonItem2, Me.btnDesativaSatContingencia, Me.BarSubItem2, Me.btnGerencialAtivar, Me.btnGerencialDesativar, Me.BarSubItem3, Me.btnNfeAtivar, Me.btnNfeDesativar, Me.btnNfeSomente})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 36
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.grupoAnalise})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowFullScreenButton = DevExpress.Utils.DefaultBoolean.[True]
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
        'btnAtivarEmuladorEcf
        '
        Me.btnAtivarEmuladorEcf.Caption = "Ativar Emulador" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ecf"
        Me.btnAtivarEmuladorEcf.Glyph = CType(resources.GetObject("btnAtivarEmuladorEcf.Glyph"), System.Drawing.Image)
        Me.btnAtivarEmuladorEcf.Id = 2
        Me.btnAtivarEmuladorEcf.LargeGlyph = CType(resources.GetObject("btnAtivarEmuladorEcf.LargeGlyph"), System.Drawing.Image)
        Me.btnAtivarEmuladorEcf.Name = "btnAtivarEmuladorEcf"
        ToolTipTitleItem1.Text = "Gravação"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Grava os dados no Provedor Gw"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Gw"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnAtivarEmuladorEcf.SuperTip = SuperToolTip1
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 3
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnGerarAnaliseMs
        '
        Me.btnGerarAnaliseMs.Caption = "Gerar Análise de Manutenção MS"
        Me.btnGerarAnaliseMs.Glyph = CType(resources.GetObject("btnGerarAnaliseMs.Glyph"), System.Drawing.Image)
        Me.btnGerarAnaliseMs.Id = 7
        Me.btnGerarAnaliseMs.LargeGlyph = CType(resources.GetObject("btnGerarAnaliseMs.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarAnaliseMs.Name = "btnGerarAnaliseMs"
        '
        'btnImprimirAnaliseMS
        '
        Me.btnImprimirAnaliseMS.Caption = "Imprimir"
        Me.btnImprimirAnaliseMS.Glyph = CType(resources.GetObject("btnImprimirAnaliseMS.Glyph"), System.Drawing.Image)
        Me.btnImprimirAnaliseMS.Id = 8
        Me.btnImprimirAnaliseMS.LargeGlyph = CType(resources.GetObject("btnImprimirAnaliseMS.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirAnaliseMS.Name = "btnImprimirAnaliseMS"
        '
        'btnGeraAnaliseDesativados
        '
        Me.btnGeraAnaliseDesativados.Caption = "Gerar Clientes Desativados"
        Me.btnGeraAnaliseDesativados.Glyph = CType(resources.GetObject("btnGeraAnaliseDesativados.Glyph"), System.Drawing.Image)
        Me.btnGeraAnaliseDesativados.Id = 11
        Me.btnGeraAnaliseDesativados.LargeGlyph = CType(resources.GetObject("btnGeraAnaliseDesativados.LargeGlyph"), System.Drawing.Image)
        Me.btnGeraAnaliseDesativados.Name = "btnGeraAnaliseDesativados"
        '
        'btnImprimirAnaliseDesativados
        '
        Me.btnImprimirAnaliseDesativados.Caption = "Imprimir"
        Me.btnImprimirAnaliseDesativados.Glyph = CType(resources.GetObject("btnImprimirAnaliseDesativados.Glyph"), System.Drawing.Image)
        Me.btnImprimirAnaliseDesativados.Id = 12
        Me.btnImprimirAnaliseDesativados.LargeGlyph = CType(resources.GetObject("btnImprimirAnaliseDesativados.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirAnaliseDesativados.Name = "btnImprimirAnaliseDesativados"
        '
        'btnImprimirAnalise
        '
        Me.btnImprimirAnalise.Caption = "Imprimir"
        Me.btnImprimirAnalise.Glyph = CType(resources.GetObject("btnImprimirAnalise.Glyph"), System.Drawing.Image)
        Me.btnImprimirAnalise.Id = 13
        Me.btnImprimirAnalise.LargeGlyph = CType(resources.GetObject("btnImprimirAnalise.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirAnalise.Name = "btnImprimirAnalise"
        '
        'btnGeraMS
        '
        Me.btnGeraMS.Caption = "Análise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ms"
        Me.btnGeraMS.Glyph = CType(resources.GetObject("btnGeraMS.Glyph"), System.Drawing.Image)
        Me.btnGeraMS.Id = 14
        Me.btnGeraMS.LargeGlyph = CType(resources.GetObject("btnGeraMS.LargeGlyph"), System.Drawing.Image)
        Me.btnGeraMS.Name = "btnGeraMS"
        '
        'btnDesativadosGw
        '
        Me.btnDesativadosGw.Caption = "Desativados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gw"
        Me.btnDesativadosGw.Glyph = CType(resources.GetObject("btnDesativadosGw.Glyph"), System.Drawing.Image)
        Me.btnDesativadosGw.Id = 15
        Me.btnDesativadosGw.LargeGlyph = CType(resources.GetObject("btnDesativadosGw.LargeGlyph"), System.Drawing.Image)
        Me.btnDesativadosGw.Name = "btnDesativadosGw"
        '
        'btnClientesAtivos
        '
        Me.btnClientesAtivos.Caption = "Clientes Ativos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gw"
        Me.btnClientesAtivos.Glyph = CType(resources.GetObject("btnClientesAtivos.Glyph"), System.Drawing.Image)
        Me.btnClientesAtivos.Id = 16
        Me.btnClientesAtivos.LargeGlyph = CType(resources.GetObject("btnClientesAtivos.LargeGlyph"), System.Drawing.Image)
        Me.btnClientesAtivos.Name = "btnClientesAtivos"
        '
        'btnExpandirGrupos
        '
        Me.btnExpandirGrupos.Caption = "Expandir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grupos"
        Me.btnExpandirGrupos.Glyph = CType(resources.GetObject("btnExpandirGrupos.Glyph"), System.Drawing.Image)
        Me.btnExpandirGrupos.Id = 17
        Me.btnExpandirGrupos.LargeGlyph = CType(resources.GetObject("btnExpandirGrupos.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandirGrupos.Name = "btnExpandirGrupos"
        '
        'btnContrairGrupos
        '
        Me.btnContrairGrupos.Caption = "Contrair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Grupos"
        Me.btnContrairGrupos.Glyph = CType(resources.GetObject("btnContrairGrupos.Glyph"), System.Drawing.Image)
        Me.btnContrairGrupos.Id = 18
        Me.btnContrairGrupos.LargeGlyph = CType(resources.GetObject("btnContrairGrupos.LargeGlyph"), System.Drawing.Image)
        Me.btnContrairGrupos.Name = "btnContrairGrupos"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Latitude/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Longitude"
        Me.BarSubItem1.Glyph = CType(resources.GetObject("BarSubItem1.Glyph"), System.Drawing.Image)
        Me.BarSubItem1.Id = 20
        Me.BarSubItem1.LargeGlyph = CType(resources.GetObject("BarSubItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnLatitudeSelecionado, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnLatitudeTodos)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnLatitudeSelecionado
        '
        Me.btnLatitudeSelecionado.Caption = "Apenas o Selecionado"
        Me.btnLatitudeSelecionado.Id = 21
        Me.btnLatitudeSelecionado.Name = "btnLatitudeSelecionado"
        '
        'btnLatitudeTodos
        '
        Me.btnLatitudeTodos.Caption = "Todos os Clientes"
        Me.btnLatitudeTodos.Id = 22
        Me.btnLatitudeTodos.Name = "btnLatitudeTodos"
        '
        'btnLicencaEcommerce
        '
        Me.btnLicencaEcommerce.Caption = "Licença" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E-Commercer"
        Me.btnLicencaEcommerce.Glyph = CType(resources.GetObject("btnLicencaEcommerce.Glyph"), System.Drawing.Image)
        Me.btnLicencaEcommerce.Id = 23
        Me.btnLicencaEcommerce.LargeGlyph = CType(resources.GetObject("btnLicencaEcommerce.LargeGlyph"), System.Drawing.Image)
        Me.btnLicencaEcommerce.Name = "btnLicencaEcommerce"
        '
        'btnSatContingencia
        '
        Me.btnSatContingencia.Caption = "Nota" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modelo2"
        Me.btnSatContingencia.Glyph = CType(resources.GetObject("btnSatContingencia.Glyph"), System.Drawing.Image)
        Me.btnSatContingencia.Id = 25
        Me.btnSatContingencia.LargeGlyph = CType(resources.GetObject("btnSatContingencia.LargeGlyph"), System.Drawing.Image)
        Me.btnSatContingencia.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAtivarSatContingencia), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDesativaSatContingencia)})
        Me.btnSatContingencia.Name = "btnSatContingencia"
        '
        'btnAtivarSatContingencia
        '
        Me.btnAtivarSatContingencia.Caption = "Ativar Nota"
        Me.btnAtivarSatContingencia.Id = 26
        Me.btnAtivarSatContingencia.Name = "btnAtivarSatContingencia"
        '
        'btnDesativaSatContingencia
        '
        Me.btnDesativaSatContingencia.Caption = "Desativar Nota"
        Me.btnDesativaSatContingencia.Id = 28
        Me.btnDesativaSatContingencia.Name = "btnDesativaSatContingencia"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Desativar Contingência"
        Me.BarButtonItem2.Id = 27
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Modo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gerencial"
        Me.BarSubItem2.Glyph = CType(resources.GetObject("BarSubItem2.Glyph"), System.Drawing.Image)
        Me.BarSubItem2.Id = 29
        Me.BarSubItem2.LargeGlyph = CType(resources.GetObject("BarSubItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGerencialAtivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGerencialDesativar)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'btnGerencialAtivar
        '
        Me.btnGerencialAtivar.Caption = "Ativar"
        Me.btnGerencialAtivar.Id = 30
        Me.btnGerencialAtivar.Name = "btnGerencialAtivar"
        '
        'btnGerencialDesativar
        '
        Me.btnGerencialDesativar.Caption = "Desativar"
        Me.btnGerencialDesativar.Id = 31
        Me.btnGerencialDesativar.Name = "btnGerencialDesativar"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "NFe"
        Me.BarSubItem3.Glyph = CType(resources.GetObject("BarSubItem3.Glyph"), System.Drawing.Image)
        Me.BarSubItem3.Id = 32
        Me.BarSubItem3.LargeGlyph = CType(resources.GetObject("BarSubItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnNfeAtivar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNfeDesativar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnNfeSomente)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnNfeAtivar
        '
        Me.btnNfeAtivar.Caption = "Ativar NFe"
        Me.btnNfeAtivar.Id = 33
        Me.btnNfeAtivar.Name = "btnNfeAtivar"
        '
        'btnNfeDesativar
        '
        Me.btnNfeDesativar.Caption = "Desativar Nfe"
        Me.btnNfeDesativar.Id = 34
        Me.btnNfeDesativar.Name = "btnNfeDesativar"
        '
        'btnNfeSomente
        '
        Me.btnNfeSomente.Caption = "Somente NFe"
        Me.btnNfeSomente.Id = 35
        Me.btnNfeSomente.Name = "btnNfeSomente"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.grupoLatitude, Me.gruSatContingencia, Me.grupoModoGerencial, Me.grupoEcommerce, Me.grupoNfe, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnAtivarEmuladorEcf)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grupoLatitude
        '
        Me.grupoLatitude.AllowTextClipping = False
        Me.grupoLatitude.ItemLinks.Add(Me.BarSubItem1)
        Me.grupoLatitude.Name = "grupoLatitude"
        Me.grupoLatitude.ShowCaptionButton = False
        '
        'gruSatContingencia
        '
        Me.gruSatContingencia.AllowTextClipping = False
        Me.gruSatContingencia.ItemLinks.Add(Me.btnSatContingencia)
        Me.gruSatContingencia.Name = "gruSatContingencia"
        Me.gruSatContingencia.ShowCaptionButton = False
        '
        'grupoModoGerencial
        '
        Me.grupoModoGerencial.AllowTextClipping = False
        Me.grupoModoGerencial.ItemLinks.Add(Me.BarSubItem2)
        Me.grupoModoGerencial.Name = "grupoModoGerencial"
        Me.grupoModoGerencial.ShowCaptionButton = False
        '
        'grupoEcommerce
        '
        Me.grupoEcommerce.AllowTextClipping = False
        Me.grupoEcommerce.ItemLinks.Add(Me.btnLicencaEcommerce)
        Me.grupoEcommerce.Name = "grupoEcommerce"
        Me.grupoEcommerce.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'grupoNfe
        '
        Me.grupoNfe.AllowTextClipping = False
        Me.grupoNfe.ItemLinks.Add(Me.BarSubItem3)
        Me.grupoNfe.Name = "grupoNfe"
        Me.grupoNfe.ShowCaptionButton = False
        '
        'grupoAnalise
        '
        Me.grupoAnalise.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup7, Me.RibbonPageGroup8, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup6})
        Me.grupoAnalise.Name = "grupoAnalise"
        Me.grupoAnalise.Text = "Análise"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnImprimirAnalise)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnExpandirGrupos)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnContrairGrupos)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGeraMS)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnDesativadosGw)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnClientesAtivos)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 705)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.Aba_Licenca
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 590)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.Aba_Licenca, Me.XtraTabPage2})
        '
        'Aba_Licenca
        '
        Me.Aba_Licenca.Appearance.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Licenca.Appearance.Header.Options.UseFont = True
        Me.Aba_Licenca.Controls.Add(Me.LayoutControl1)
        Me.Aba_Licenca.Image = CType(resources.GetObject("Aba_Licenca.Image"), System.Drawing.Image)
        Me.Aba_Licenca.Name = "Aba_Licenca"
        Me.Aba_Licenca.Size = New System.Drawing.Size(1002, 559)
        Me.Aba_Licenca.Text = "Dados Licença"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomizationMenu = False
        Me.LayoutControl1.Controls.Add(Me.lblStatus)
        Me.LayoutControl1.Controls.Add(Me.lblChave)
        Me.LayoutControl1.Controls.Add(Me.lblDataVenda)
        Me.LayoutControl1.Controls.Add(Me.lblConsultor)
        Me.LayoutControl1.Controls.Add(Me.lblRevenda)
        Me.LayoutControl1.Controls.Add(Me.lblVencimentoSoftware)
        Me.LayoutControl1.Controls.Add(Me.lblDiaPagamento)
        Me.LayoutControl1.Controls.Add(Me.lblValorManutencao)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCliente)
        Me.LayoutControl1.Controls.Add(Me.grdControlLicenca)
        Me.LayoutControl1.Controls.Add(Me.txtOcorrencia)
        Me.LayoutControl1.Controls.Add(Me.grdControlAnalise)
        Me.LayoutControl1.Controls.Add(Me.grdControlHistorico)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.lygPai
        Me.LayoutControl1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStatus.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblStatus.Location = New System.Drawing.Point(900, 89)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(97, 20)
        Me.lblStatus.TabIndex = 14
        '
        'lblChave
        '
        Me.lblChave.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblChave.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChave.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblChave.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblChave.Location = New System.Drawing.Point(598, 89)
        Me.lblChave.Name = "lblChave"
        Me.lblChave.Size = New System.Drawing.Size(298, 20)
        Me.lblChave.TabIndex = 13
        '
        'lblDataVenda
        '
        Me.lblDataVenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDataVenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataVenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDataVenda.Location = New System.Drawing.Point(862, 46)
        Me.lblDataVenda.Name = "lblDataVenda"
        Me.lblDataVenda.Size = New System.Drawing.Size(135, 20)
        Me.lblDataVenda.TabIndex = 12
        '
        'lblConsultor
        '
        Me.lblConsultor.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblConsultor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblConsultor.Location = New System.Drawing.Point(616, 46)
        Me.lblConsultor.Name = "lblConsultor"
        Me.lblConsultor.Size = New System.Drawing.Size(242, 20)
        Me.lblConsultor.TabIndex = 11
        '
        'lblRevenda
        '
        Me.lblRevenda.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRevenda.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevenda.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRevenda.Location = New System.Drawing.Point(356, 89)
        Me.lblRevenda.Name = "lblRevenda"
        Me.lblRevenda.Size = New System.Drawing.Size(238, 20)
        Me.lblRevenda.TabIndex = 10
        '
        'lblVencimentoSoftware
        '
        Me.lblVencimentoSoftware.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVencimentoSoftware.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVencimentoSoftware.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblVencimentoSoftware.Location = New System.Drawing.Point(220, 89)
        Me.lblVencimentoSoftware.Name = "lblVencimentoSoftware"
        Me.lblVencimentoSoftware.Size = New System.Drawing.Size(132, 20)
        Me.lblVencimentoSoftware.TabIndex = 9
        '
        'lblDiaPagamento
        '
        Me.lblDiaPagamento.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDiaPagamento.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiaPagamento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblDiaPagamento.Location = New System.Drawing.Point(5, 89)
        Me.lblDiaPagamento.Name = "lblDiaPagamento"
        Me.lblDiaPagamento.Size = New System.Drawing.Size(95, 20)
        Me.lblDiaPagamento.TabIndex = 8
        '
        'lblValorManutencao
        '
        Me.lblValorManutencao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblValorManutencao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValorManutencao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblValorManutencao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblValorManutencao.Location = New System.Drawing.Point(104, 89)
        Me.lblValorManutencao.Name = "lblValorManutencao"
        Me.lblValorManutencao.Size = New System.Drawing.Size(112, 20)
        Me.lblValorManutencao.TabIndex = 7
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRazao.Location = New System.Drawing.Point(362, 46)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(250, 23)
        Me.lblRazao.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblFantasia.Location = New System.Drawing.Point(154, 46)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(204, 23)
        Me.lblFantasia.TabIndex = 5
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.Location = New System.Drawing.Point(5, 49)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(145, 20)
        Me.txtCodigoCliente.TabIndex = 4
        '
        'grdControlLicenca
        '
        Me.grdControlLicenca.Location = New System.Drawing.Point(8, 141)
        Me.grdControlLicenca.MainView = Me.grdViewLicenca
        Me.grdControlLicenca.MenuManager = Me.RibbonControl1
        Me.grdControlLicenca.Name = "grdControlLicenca"
        Me.grdControlLicenca.Size = New System.Drawing.Size(986, 410)
        Me.grdControlLicenca.TabIndex = 15
        Me.grdControlLicenca.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewLicenca})
        '
        'grdViewLicenca
        '
        Me.grdViewLicenca.GridControl = Me.grdControlLicenca
        Me.grdViewLicenca.Name = "grdViewLicenca"
        '
        'txtOcorrencia
        '
        Me.txtOcorrencia.Location = New System.Drawing.Point(8, 157)
        Me.txtOcorrencia.MenuManager = Me.RibbonControl1
        Me.txtOcorrencia.Name = "txtOcorrencia"
        Me.txtOcorrencia.Size = New System.Drawing.Size(986, 394)
        Me.txtOcorrencia.TabIndex = 18
        Me.txtOcorrencia.UseOptimizedRendering = True
        '
        'grdControlAnalise
        '
        Me.grdControlAnalise.Location = New System.Drawing.Point(8, 141)
        Me.grdControlAnalise.MainView = Me.grdViewAnalise
        Me.grdControlAnalise.MenuManager = Me.RibbonControl1
        Me.grdControlAnalise.Name = "grdControlAnalise"
        Me.grdControlAnalise.Size = New System.Drawing.Size(986, 410)
        Me.grdControlAnalise.TabIndex = 17
        Me.grdControlAnalise.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAnalise})
        '
        'grdViewAnalise
        '
        Me.grdViewAnalise.GridControl = Me.grdControlAnalise
        Me.grdViewAnalise.Name = "grdViewAnalise"
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(8, 141)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(986, 410)
        Me.grdControlHistorico.TabIndex = 16
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'lygPai
        '
        Me.lygPai.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lygPai.AppearanceItemCaption.Options.UseFont = True
        Me.lygPai.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lygPai.CustomizationFormText = "lygPai"
        Me.lygPai.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.lygPai.GroupBordersVisible = False
        Me.lygPai.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup1})
        Me.lygPai.Location = New System.Drawing.Point(0, 0)
        Me.lygPai.Name = "lygPai"
        Me.lygPai.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.lygPai.Size = New System.Drawing.Size(1002, 559)
        Me.lygPai.Text = "lygPai"
        Me.lygPai.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.CaptionImage = CType(resources.GetObject("LayoutControlGroup1.CaptionImage"), System.Drawing.Image)
        Me.LayoutControlGroup1.CustomizationFormText = "Dados do Cliente e Licença"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem7, Me.LayoutControlItem6, Me.lycValorManutencao, Me.LayoutControlItem5, Me.tab_DadosLicenca})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 559)
        Me.LayoutControlGroup1.Text = "Dados do Cliente e Licença"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtCodigoCliente
        Me.LayoutControlItem1.CustomizationFormText = "Código(F2-Consulta)"
        Me.LayoutControlItem1.Image = CType(resources.GetObject("LayoutControlItem1.Image"), System.Drawing.Image)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(153, 43)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(149, 43)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Código(F2-Consulta)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(136, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblFantasia
        Me.LayoutControlItem2.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(149, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(208, 43)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Fantasia"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblRazao
        Me.LayoutControlItem3.CustomizationFormText = "Razão"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(357, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(254, 43)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Razão"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblConsultor
        Me.LayoutControlItem8.CustomizationFormText = "Consultor"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(611, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(252, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(246, 43)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Consultor"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.lblDataVenda
        Me.LayoutControlItem9.CustomizationFormText = "Data Venda"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(857, 0)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(140, 40)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(139, 43)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Data Venda"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lblStatus
        Me.LayoutControlItem11.CustomizationFormText = "Status"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(895, 43)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 34)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(101, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Status"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblChave
        Me.LayoutControlItem10.CustomizationFormText = "Chave"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(593, 43)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(126, 34)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(302, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Chave"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblRevenda
        Me.LayoutControlItem7.CustomizationFormText = "Revenda"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(351, 43)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(242, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Revenda"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lblVencimentoSoftware
        Me.LayoutControlItem6.CustomizationFormText = "Vencimento Software"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(215, 43)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(141, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(136, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Vencimento Software"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(136, 13)
        '
        'lycValorManutencao
        '
        Me.lycValorManutencao.Control = Me.lblValorManutencao
        Me.lycValorManutencao.CustomizationFormText = "Valor Manutenção"
        Me.lycValorManutencao.Location = New System.Drawing.Point(99, 43)
        Me.lycValorManutencao.MaxSize = New System.Drawing.Size(121, 40)
        Me.lycValorManutencao.MinSize = New System.Drawing.Size(1, 1)
        Me.lycValorManutencao.Name = "lycValorManutencao"
        Me.lycValorManutencao.Size = New System.Drawing.Size(116, 40)
        Me.lycValorManutencao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lycValorManutencao.Text = "Valor Manutenção"
        Me.lycValorManutencao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lycValorManutencao.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblDiaPagamento
        Me.LayoutControlItem5.CustomizationFormText = "Dia Pagamento"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(99, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Dia Pagamento"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(136, 13)
        '
        'tab_DadosLicenca
        '
        Me.tab_DadosLicenca.CustomizationFormText = "TabbedControlGroup1"
        Me.tab_DadosLicenca.Location = New System.Drawing.Point(0, 83)
        Me.tab_DadosLicenca.Name = "tab_DadosLicenca"
        Me.tab_DadosLicenca.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.tab_DadosLicenca.SelectedTabPage = Me.Aba_LicencaCliente
        Me.tab_DadosLicenca.SelectedTabPageIndex = 0
        Me.tab_DadosLicenca.Size = New System.Drawing.Size(996, 445)
        Me.tab_DadosLicenca.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Aba_LicencaCliente, Me.Aba_HistoricoCliente, Me.Aba_AnaliseMS, Me.aba_ocorrencia})
        Me.tab_DadosLicenca.Text = "tab_DadosLicenca"
        '
        'Aba_LicencaCliente
        '
        Me.Aba_LicencaCliente.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_LicencaCliente.AppearanceGroup.Options.UseFont = True
        Me.Aba_LicencaCliente.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_LicencaCliente.AppearanceItemCaption.Options.UseFont = True
        Me.Aba_LicencaCliente.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_LicencaCliente.AppearanceTabPage.Header.Options.UseFont = True
        Me.Aba_LicencaCliente.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_LicencaCliente.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.Aba_LicencaCliente.CaptionImage = CType(resources.GetObject("Aba_LicencaCliente.CaptionImage"), System.Drawing.Image)
        Me.Aba_LicencaCliente.CustomizationFormText = "Licença"
        Me.Aba_LicencaCliente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.Aba_LicencaCliente.Location = New System.Drawing.Point(0, 0)
        Me.Aba_LicencaCliente.Name = "Aba_LicencaCliente"
        Me.Aba_LicencaCliente.Size = New System.Drawing.Size(990, 414)
        Me.Aba_LicencaCliente.Text = "Licença"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.grdControlLicenca
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(990, 414)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'Aba_HistoricoCliente
        '
        Me.Aba_HistoricoCliente.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_HistoricoCliente.AppearanceTabPage.Header.Options.UseFont = True
        Me.Aba_HistoricoCliente.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_HistoricoCliente.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.Aba_HistoricoCliente.CaptionImage = CType(resources.GetObject("Aba_HistoricoCliente.CaptionImage"), System.Drawing.Image)
        Me.Aba_HistoricoCliente.CustomizationFormText = "Histórico"
        Me.Aba_HistoricoCliente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13})
        Me.Aba_HistoricoCliente.Location = New System.Drawing.Point(0, 0)
        Me.Aba_HistoricoCliente.Name = "Aba_HistoricoCliente"
        Me.Aba_HistoricoCliente.Size = New System.Drawing.Size(990, 414)
        Me.Aba_HistoricoCliente.Text = "Histórico"
        Me.Aba_HistoricoCliente.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.grdControlHistorico
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(990, 414)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'Aba_AnaliseMS
        '
        Me.Aba_AnaliseMS.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_AnaliseMS.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.Aba_AnaliseMS.CustomizationFormText = "Análise MS"
        Me.Aba_AnaliseMS.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.Aba_AnaliseMS.Location = New System.Drawing.Point(0, 0)
        Me.Aba_AnaliseMS.Name = "Aba_AnaliseMS"
        Me.Aba_AnaliseMS.Size = New System.Drawing.Size(990, 414)
        Me.Aba_AnaliseMS.Text = "Análise"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.grdControlAnalise
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(990, 414)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'aba_ocorrencia
        '
        Me.aba_ocorrencia.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_ocorrencia.AppearanceGroup.Options.UseFont = True
        Me.aba_ocorrencia.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_ocorrencia.AppearanceItemCaption.Options.UseFont = True
        Me.aba_ocorrencia.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_ocorrencia.AppearanceTabPage.Header.Options.UseFont = True
        Me.aba_ocorrencia.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_ocorrencia.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.aba_ocorrencia.CustomizationFormText = "Ocorrência"
        Me.aba_ocorrencia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.aba_ocorrencia.Location = New System.Drawing.Point(0, 0)
        Me.aba_ocorrencia.Name = "aba_ocorrencia"
        Me.aba_ocorrencia.Size = New System.Drawing.Size(990, 414)
        Me.aba_ocorrencia.Text = "Ocorrência"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtOcorrencia
        Me.LayoutControlItem14.CustomizationFormText = "Retorno"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(990, 414)
        Me.LayoutControlItem14.Text = "Retorno"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(136, 13)
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisible = False
        Me.XtraTabPage2.Size = New System.Drawing.Size(1002, 559)
        Me.XtraTabPage2.Text = "XtraTabPage2"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'frm_gw_controle_sistema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_gw_controle_sistema"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Licença"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.Aba_Licenca.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAnalise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lygPai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lycValorManutencao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab_DadosLicenca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_LicencaCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_HistoricoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Aba_AnaliseMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aba_ocorrencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
