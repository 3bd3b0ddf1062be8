Partial Class frm_financeiro_gestor_boletos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_gestor_boletos))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGerarArquivo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesabilitarTodos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaixarContas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpressao = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnGravarAntecipacaoTemp = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMEnuDescontos = New DevExpress.XtraBars.BarSubItem()
        Me.btnDescontoSobreLote = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDescontoSobreConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBaixaManualAntecipacao = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoGeraRemessa = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoHabilitaTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoDesabilitaTodos = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgImpressao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgTemp = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgDescontoManualLote = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgBaixaManualAntecipacao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoBaixaContas = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlRetorno = New DevExpress.XtraGrid.GridControl()
        Me.grdViewRetorno = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnArquivoRetorno = New DevExpress.XtraEditors.SimpleButton()
        Me.lblArquivoRetorno = New DevExpress.XtraEditors.LabelControl()
        Me.txtCriterio = New DevExpress.XtraEditors.TextEdit()
        Me.cboOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlBoletos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewBoletos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnConsultaConta = New DevExpress.XtraEditors.SimpleButton()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cboHomologados = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lcBaseAntecipacao = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlAntecipacao = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAntecipacao = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnFiltroAntecipacao = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioAntecipacao = New DevExpress.XtraEditors.TextEdit()
        Me.dtpDataFinalAntecipacao = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicialAntecipacao = New DevExpress.XtraEditors.DateEdit()
        Me.cboFiltroAntecipacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciFiltroAntecipacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicialAntecipacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinalAntecipacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioAntecipacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtn = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnDiretorioAbrir = New DevExpress.XtraEditors.SimpleButton()
        Me.lblDiretorioPadrao = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaBaixaRetorno = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaGeraRemessa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciOpcaoHomologados = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.abaConfiguracao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdControlRetorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewRetorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlBoletos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewBoletos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHomologados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseAntecipacao.SuspendLayout()
        CType(Me.grdControlAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioAntecipacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinalAntecipacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDataFinalAntecipacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialAntecipacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicialAntecipacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFiltroAntecipacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFiltroAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicialAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinalAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioAntecipacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaBaixaRetorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaGeraRemessa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoHomologados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaConfiguracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnGerarArquivo, Me.btnHabilitarTodos, Me.btnDesabilitarTodos, Me.btnBaixarContas, Me.btnNovo, Me.btnVoltar, Me.btnImpressao, Me.BarSubItem1, Me.btnGravarAntecipacaoTemp, Me.btnMEnuDescontos, Me.btnDescontoSobreLote, Me.btnDescontoSobreConta, Me.btnBaixaManualAntecipacao})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 16
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1008, 114)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Gw"
        Me.BarStaticItem1.Id = 1
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'btnGerarArquivo
        '
        Me.btnGerarArquivo.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Arquivo(F5)"
        Me.btnGerarArquivo.Id = 2
        Me.btnGerarArquivo.ImageOptions.Image = CType(resources.GetObject("btnGerarArquivo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGerarArquivo.ImageOptions.LargeImage = CType(resources.GetObject("btnGerarArquivo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGerarArquivo.Name = "btnGerarArquivo"
        '
        'btnHabilitarTodos
        '
        Me.btnHabilitarTodos.Caption = "Habilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnHabilitarTodos.Id = 3
        Me.btnHabilitarTodos.ImageOptions.Image = CType(resources.GetObject("btnHabilitarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnHabilitarTodos.ImageOptions.LargeImage = CType(resources.GetObject("btnHabilitarTodos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnHabilitarTodos.Name = "btnHabilitarTodos"
        '
        'btnDesabilitarTodos
        '
        Me.btnDesabilitarTodos.Caption = "Desabilitar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todos"
        Me.btnDesabilitarTodos.Id = 4
        Me.btnDesabilitarTodos.ImageOptions.Image = CType(resources.GetObject("btnDesabilitarTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesabilitarTodos.ImageOptions.LargeImage = CType(resources.GetObject("btnDesabilitarTodos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDesabilitarTodos.Name = "btnDesabilitarTodos"
        '
        'btnBaixarContas
        '
        Me.btnBaixarContas.Caption = "Baixar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contas"
        Me.btnBaixarContas.Id = 5
        Me.btnBaixarContas.ImageOptions.Image = CType(resources.GetObject("btnBaixarContas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaixarContas.ImageOptions.LargeImage = CType(resources.GetObject("btnBaixarContas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBaixarContas.Name = "btnBaixarContas"
        '
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovo.Id = 6
        Me.btnNovo.ImageOptions.Image = CType(resources.GetObject("btnNovo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovo.ImageOptions.LargeImage = CType(resources.GetObject("btnNovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnVoltar.Id = 7
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnImpressao
        '
        Me.btnImpressao.Caption = "Imprimir"
        Me.btnImpressao.Id = 8
        Me.btnImpressao.ImageOptions.Image = CType(resources.GetObject("btnImpressao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpressao.ImageOptions.LargeImage = CType(resources.GetObject("btnImpressao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpressao.Name = "btnImpressao"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Operações"
        Me.BarSubItem1.Id = 9
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnGravarAntecipacaoTemp)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnGravarAntecipacaoTemp
        '
        Me.btnGravarAntecipacaoTemp.Caption = "Gravar Antecipação"
        Me.btnGravarAntecipacaoTemp.Id = 10
        Me.btnGravarAntecipacaoTemp.Name = "btnGravarAntecipacaoTemp"
        '
        'btnMEnuDescontos
        '
        Me.btnMEnuDescontos.Caption = "Descontos"
        Me.btnMEnuDescontos.Id = 12
        Me.btnMEnuDescontos.ImageOptions.Image = CType(resources.GetObject("btnMEnuDescontos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMEnuDescontos.ImageOptions.LargeImage = CType(resources.GetObject("btnMEnuDescontos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnMEnuDescontos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnDescontoSobreLote), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDescontoSobreConta)})
        Me.btnMEnuDescontos.Name = "btnMEnuDescontos"
        '
        'btnDescontoSobreLote
        '
        Me.btnDescontoSobreLote.Caption = "Desconto Sobre o Lote"
        Me.btnDescontoSobreLote.Id = 13
        Me.btnDescontoSobreLote.Name = "btnDescontoSobreLote"
        '
        'btnDescontoSobreConta
        '
        Me.btnDescontoSobreConta.Caption = "Desconto Sobre a Conta"
        Me.btnDescontoSobreConta.Id = 14
        Me.btnDescontoSobreConta.Name = "btnDescontoSobreConta"
        '
        'btnBaixaManualAntecipacao
        '
        Me.btnBaixaManualAntecipacao.Caption = "Baixa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manual"
        Me.btnBaixaManualAntecipacao.Id = 15
        Me.btnBaixaManualAntecipacao.ImageOptions.Image = CType(resources.GetObject("btnBaixaManualAntecipacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBaixaManualAntecipacao.ImageOptions.LargeImage = CType(resources.GetObject("btnBaixaManualAntecipacao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBaixaManualAntecipacao.Name = "btnBaixaManualAntecipacao"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.grupoGeraRemessa, Me.grupoHabilitaTodos, Me.grupoDesabilitaTodos, Me.rpgImpressao, Me.rpgTemp, Me.rpgDescontoManualLote, Me.rpgBaixaManualAntecipacao, Me.grupoBaixaContas, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovo)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'grupoGeraRemessa
        '
        Me.grupoGeraRemessa.AllowTextClipping = False
        Me.grupoGeraRemessa.ItemLinks.Add(Me.btnGerarArquivo)
        Me.grupoGeraRemessa.Name = "grupoGeraRemessa"
        Me.grupoGeraRemessa.ShowCaptionButton = False
        '
        'grupoHabilitaTodos
        '
        Me.grupoHabilitaTodos.AllowTextClipping = False
        Me.grupoHabilitaTodos.ItemLinks.Add(Me.btnHabilitarTodos)
        Me.grupoHabilitaTodos.Name = "grupoHabilitaTodos"
        Me.grupoHabilitaTodos.ShowCaptionButton = False
        '
        'grupoDesabilitaTodos
        '
        Me.grupoDesabilitaTodos.AllowTextClipping = False
        Me.grupoDesabilitaTodos.ItemLinks.Add(Me.btnDesabilitarTodos)
        Me.grupoDesabilitaTodos.Name = "grupoDesabilitaTodos"
        Me.grupoDesabilitaTodos.ShowCaptionButton = False
        '
        'rpgImpressao
        '
        Me.rpgImpressao.AllowTextClipping = False
        Me.rpgImpressao.ItemLinks.Add(Me.btnImpressao)
        Me.rpgImpressao.Name = "rpgImpressao"
        Me.rpgImpressao.ShowCaptionButton = False
        Me.rpgImpressao.Visible = False
        '
        'rpgTemp
        '
        Me.rpgTemp.AllowTextClipping = False
        Me.rpgTemp.ItemLinks.Add(Me.BarSubItem1)
        Me.rpgTemp.Name = "rpgTemp"
        Me.rpgTemp.ShowCaptionButton = False
        Me.rpgTemp.Visible = False
        '
        'rpgDescontoManualLote
        '
        Me.rpgDescontoManualLote.AllowTextClipping = False
        Me.rpgDescontoManualLote.ItemLinks.Add(Me.btnMEnuDescontos)
        Me.rpgDescontoManualLote.Name = "rpgDescontoManualLote"
        Me.rpgDescontoManualLote.ShowCaptionButton = False
        Me.rpgDescontoManualLote.Visible = False
        '
        'rpgBaixaManualAntecipacao
        '
        Me.rpgBaixaManualAntecipacao.AllowTextClipping = False
        Me.rpgBaixaManualAntecipacao.ItemLinks.Add(Me.btnBaixaManualAntecipacao)
        Me.rpgBaixaManualAntecipacao.Name = "rpgBaixaManualAntecipacao"
        Me.rpgBaixaManualAntecipacao.ShowCaptionButton = False
        Me.rpgBaixaManualAntecipacao.Visible = False
        '
        'grupoBaixaContas
        '
        Me.grupoBaixaContas.AllowTextClipping = False
        Me.grupoBaixaContas.ItemLinks.Add(Me.btnBaixarContas)
        Me.grupoBaixaContas.Name = "grupoBaixaContas"
        Me.grupoBaixaContas.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.grdControlRetorno)
        Me.LayoutControl1.Controls.Add(Me.btnArquivoRetorno)
        Me.LayoutControl1.Controls.Add(Me.lblArquivoRetorno)
        Me.LayoutControl1.Controls.Add(Me.txtCriterio)
        Me.LayoutControl1.Controls.Add(Me.cboOpcaoProcura)
        Me.LayoutControl1.Controls.Add(Me.grdControlBoletos)
        Me.LayoutControl1.Controls.Add(Me.btnConsultaConta)
        Me.LayoutControl1.Controls.Add(Me.dtpFinal)
        Me.LayoutControl1.Controls.Add(Me.dtpInicial)
        Me.LayoutControl1.Controls.Add(Me.cboHomologados)
        Me.LayoutControl1.Controls.Add(Me.lcBaseAntecipacao)
        Me.LayoutControl1.Controls.Add(Me.btnDiretorioAbrir)
        Me.LayoutControl1.Controls.Add(Me.lblDiretorioPadrao)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 523)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdControlRetorno
        '
        Me.grdControlRetorno.Location = New System.Drawing.Point(16, 98)
        Me.grdControlRetorno.MainView = Me.grdViewRetorno
        Me.grdControlRetorno.MenuManager = Me.RibbonControl1
        Me.grdControlRetorno.Name = "grdControlRetorno"
        Me.grdControlRetorno.Size = New System.Drawing.Size(976, 409)
        Me.grdControlRetorno.TabIndex = 16
        Me.grdControlRetorno.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewRetorno})
        '
        'grdViewRetorno
        '
        Me.grdViewRetorno.GridControl = Me.grdControlRetorno
        Me.grdViewRetorno.Name = "grdViewRetorno"
        '
        'btnArquivoRetorno
        '
        Me.btnArquivoRetorno.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArquivoRetorno.Appearance.Options.UseFont = True
        Me.btnArquivoRetorno.ImageOptions.Image = CType(resources.GetObject("btnArquivoRetorno.ImageOptions.Image"), System.Drawing.Image)
        Me.btnArquivoRetorno.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnArquivoRetorno.Location = New System.Drawing.Point(912, 38)
        Me.btnArquivoRetorno.Name = "btnArquivoRetorno"
        Me.btnArquivoRetorno.Size = New System.Drawing.Size(80, 40)
        Me.btnArquivoRetorno.TabIndex = 15
        Me.btnArquivoRetorno.Text = "Abrir"
        '
        'lblArquivoRetorno
        '
        Me.lblArquivoRetorno.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArquivoRetorno.Appearance.Options.UseFont = True
        Me.lblArquivoRetorno.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblArquivoRetorno.Location = New System.Drawing.Point(16, 54)
        Me.lblArquivoRetorno.Name = "lblArquivoRetorno"
        Me.lblArquivoRetorno.Size = New System.Drawing.Size(892, 20)
        Me.lblArquivoRetorno.TabIndex = 14
        '
        'txtCriterio
        '
        Me.txtCriterio.Location = New System.Drawing.Point(522, 54)
        Me.txtCriterio.MenuManager = Me.RibbonControl1
        Me.txtCriterio.Name = "txtCriterio"
        Me.txtCriterio.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriterio.Properties.Appearance.Options.UseFont = True
        Me.txtCriterio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCriterio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCriterio.Size = New System.Drawing.Size(426, 20)
        Me.txtCriterio.TabIndex = 11
        '
        'cboOpcaoProcura
        '
        Me.cboOpcaoProcura.EnterMoveNextControl = True
        Me.cboOpcaoProcura.Location = New System.Drawing.Point(16, 54)
        Me.cboOpcaoProcura.MenuManager = Me.RibbonControl1
        Me.cboOpcaoProcura.Name = "cboOpcaoProcura"
        Me.cboOpcaoProcura.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcaoProcura.Properties.Appearance.Options.UseFont = True
        Me.cboOpcaoProcura.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoProcura.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoProcura.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoProcura.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboOpcaoProcura.Size = New System.Drawing.Size(150, 20)
        Me.cboOpcaoProcura.TabIndex = 10
        '
        'grdControlBoletos
        '
        Me.grdControlBoletos.Location = New System.Drawing.Point(16, 98)
        Me.grdControlBoletos.MainView = Me.grdViewBoletos
        Me.grdControlBoletos.MenuManager = Me.RibbonControl1
        Me.grdControlBoletos.Name = "grdControlBoletos"
        Me.grdControlBoletos.Size = New System.Drawing.Size(976, 409)
        Me.grdControlBoletos.TabIndex = 8
        Me.grdControlBoletos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewBoletos})
        '
        'grdViewBoletos
        '
        Me.grdViewBoletos.GridControl = Me.grdControlBoletos
        Me.grdViewBoletos.Name = "grdViewBoletos"
        '
        'btnConsultaConta
        '
        Me.btnConsultaConta.ImageOptions.Image = CType(resources.GetObject("btnConsultaConta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnConsultaConta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnConsultaConta.Location = New System.Drawing.Point(952, 38)
        Me.btnConsultaConta.Name = "btnConsultaConta"
        Me.btnConsultaConta.Size = New System.Drawing.Size(40, 40)
        Me.btnConsultaConta.TabIndex = 7
        Me.btnConsultaConta.Text = "SimpleButton1"
        '
        'dtpFinal
        '
        Me.dtpFinal.EditValue = New Date(2017, 8, 15, 17, 1, 45, 804)
        Me.dtpFinal.Location = New System.Drawing.Point(418, 54)
        Me.dtpFinal.MenuManager = Me.RibbonControl1
        Me.dtpFinal.Name = "dtpFinal"
        Me.dtpFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFinal.Properties.Appearance.Options.UseFont = True
        Me.dtpFinal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFinal.Size = New System.Drawing.Size(100, 20)
        Me.dtpFinal.TabIndex = 6
        '
        'dtpInicial
        '
        Me.dtpInicial.EditValue = New Date(2017, 8, 15, 17, 1, 20, 47)
        Me.dtpInicial.EnterMoveNextControl = True
        Me.dtpInicial.Location = New System.Drawing.Point(314, 54)
        Me.dtpInicial.MenuManager = Me.RibbonControl1
        Me.dtpInicial.Name = "dtpInicial"
        Me.dtpInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicial.Properties.Appearance.Options.UseFont = True
        Me.dtpInicial.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicial.Size = New System.Drawing.Size(100, 20)
        Me.dtpInicial.TabIndex = 5
        '
        'cboHomologados
        '
        Me.cboHomologados.EnterMoveNextControl = True
        Me.cboHomologados.Location = New System.Drawing.Point(170, 54)
        Me.cboHomologados.MenuManager = Me.RibbonControl1
        Me.cboHomologados.Name = "cboHomologados"
        Me.cboHomologados.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHomologados.Properties.Appearance.Options.UseFont = True
        Me.cboHomologados.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboHomologados.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboHomologados.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboHomologados.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboHomologados.Size = New System.Drawing.Size(140, 20)
        Me.cboHomologados.TabIndex = 4
        '
        'lcBaseAntecipacao
        '
        Me.lcBaseAntecipacao.AllowCustomization = False
        Me.lcBaseAntecipacao.Controls.Add(Me.grdControlAntecipacao)
        Me.lcBaseAntecipacao.Controls.Add(Me.btnFiltroAntecipacao)
        Me.lcBaseAntecipacao.Controls.Add(Me.txtCriterioAntecipacao)
        Me.lcBaseAntecipacao.Controls.Add(Me.dtpDataFinalAntecipacao)
        Me.lcBaseAntecipacao.Controls.Add(Me.dtpInicialAntecipacao)
        Me.lcBaseAntecipacao.Controls.Add(Me.cboFiltroAntecipacao)
        Me.lcBaseAntecipacao.Location = New System.Drawing.Point(16, 38)
        Me.lcBaseAntecipacao.MinimumSize = New System.Drawing.Size(976, 0)
        Me.lcBaseAntecipacao.Name = "lcBaseAntecipacao"
        Me.lcBaseAntecipacao.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(796, 422, 250, 350))
        Me.lcBaseAntecipacao.OptionsFocus.EnableAutoTabOrder = False
        Me.lcBaseAntecipacao.OptionsView.ShareLookAndFeelWithChildren = False
        Me.lcBaseAntecipacao.Root = Me.Root
        Me.lcBaseAntecipacao.Size = New System.Drawing.Size(976, 469)
        Me.lcBaseAntecipacao.TabIndex = 17
        Me.lcBaseAntecipacao.Text = "LayoutControl2"
        '
        'grdControlAntecipacao
        '
        Me.grdControlAntecipacao.Location = New System.Drawing.Point(12, 69)
        Me.grdControlAntecipacao.MainView = Me.grdViewAntecipacao
        Me.grdControlAntecipacao.MenuManager = Me.RibbonControl1
        Me.grdControlAntecipacao.Name = "grdControlAntecipacao"
        Me.grdControlAntecipacao.Size = New System.Drawing.Size(952, 388)
        Me.grdControlAntecipacao.TabIndex = 9
        Me.grdControlAntecipacao.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAntecipacao})
        '
        'grdViewAntecipacao
        '
        Me.grdViewAntecipacao.GridControl = Me.grdControlAntecipacao
        Me.grdViewAntecipacao.Name = "grdViewAntecipacao"
        '
        'btnFiltroAntecipacao
        '
        Me.btnFiltroAntecipacao.ImageOptions.Image = CType(resources.GetObject("btnFiltroAntecipacao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFiltroAntecipacao.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.btnFiltroAntecipacao.Location = New System.Drawing.Point(894, 12)
        Me.btnFiltroAntecipacao.Name = "btnFiltroAntecipacao"
        Me.btnFiltroAntecipacao.Size = New System.Drawing.Size(70, 37)
        Me.btnFiltroAntecipacao.TabIndex = 8
        '
        'txtCriterioAntecipacao
        '
        Me.txtCriterioAntecipacao.Location = New System.Drawing.Point(428, 28)
        Me.txtCriterioAntecipacao.MenuManager = Me.RibbonControl1
        Me.txtCriterioAntecipacao.Name = "txtCriterioAntecipacao"
        Me.txtCriterioAntecipacao.Size = New System.Drawing.Size(462, 20)
        Me.txtCriterioAntecipacao.TabIndex = 7
        '
        'dtpDataFinalAntecipacao
        '
        Me.dtpDataFinalAntecipacao.EditValue = Nothing
        Me.dtpDataFinalAntecipacao.Location = New System.Drawing.Point(322, 28)
        Me.dtpDataFinalAntecipacao.MenuManager = Me.RibbonControl1
        Me.dtpDataFinalAntecipacao.Name = "dtpDataFinalAntecipacao"
        Me.dtpDataFinalAntecipacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinalAntecipacao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDataFinalAntecipacao.Size = New System.Drawing.Size(102, 20)
        Me.dtpDataFinalAntecipacao.TabIndex = 6
        '
        'dtpInicialAntecipacao
        '
        Me.dtpInicialAntecipacao.EditValue = New Date(2021, 7, 3, 11, 9, 48, 789)
        Me.dtpInicialAntecipacao.Location = New System.Drawing.Point(216, 28)
        Me.dtpInicialAntecipacao.MenuManager = Me.RibbonControl1
        Me.dtpInicialAntecipacao.Name = "dtpInicialAntecipacao"
        Me.dtpInicialAntecipacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialAntecipacao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpInicialAntecipacao.Size = New System.Drawing.Size(102, 20)
        Me.dtpInicialAntecipacao.TabIndex = 5
        '
        'cboFiltroAntecipacao
        '
        Me.cboFiltroAntecipacao.Location = New System.Drawing.Point(12, 28)
        Me.cboFiltroAntecipacao.MenuManager = Me.RibbonControl1
        Me.cboFiltroAntecipacao.Name = "cboFiltroAntecipacao"
        Me.cboFiltroAntecipacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFiltroAntecipacao.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFiltroAntecipacao.Size = New System.Drawing.Size(200, 20)
        Me.cboFiltroAntecipacao.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciFiltroAntecipacao, Me.lciDataInicialAntecipacao, Me.lciDataFinalAntecipacao, Me.lciCriterioAntecipacao, Me.lciBtn, Me.LayoutControlItem15})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(976, 469)
        Me.Root.TextVisible = False
        '
        'lciFiltroAntecipacao
        '
        Me.lciFiltroAntecipacao.Control = Me.cboFiltroAntecipacao
        Me.lciFiltroAntecipacao.CustomizationFormText = "Filtro"
        Me.lciFiltroAntecipacao.Location = New System.Drawing.Point(0, 0)
        Me.lciFiltroAntecipacao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciFiltroAntecipacao.MinSize = New System.Drawing.Size(204, 40)
        Me.lciFiltroAntecipacao.Name = "lciFiltroAntecipacao"
        Me.lciFiltroAntecipacao.Size = New System.Drawing.Size(204, 41)
        Me.lciFiltroAntecipacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFiltroAntecipacao.Text = "Filtro"
        Me.lciFiltroAntecipacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFiltroAntecipacao.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciDataInicialAntecipacao
        '
        Me.lciDataInicialAntecipacao.Control = Me.dtpInicialAntecipacao
        Me.lciDataInicialAntecipacao.CustomizationFormText = "Data Inicial"
        Me.lciDataInicialAntecipacao.Location = New System.Drawing.Point(204, 0)
        Me.lciDataInicialAntecipacao.MaxSize = New System.Drawing.Size(106, 40)
        Me.lciDataInicialAntecipacao.MinSize = New System.Drawing.Size(106, 40)
        Me.lciDataInicialAntecipacao.Name = "lciDataInicialAntecipacao"
        Me.lciDataInicialAntecipacao.Size = New System.Drawing.Size(106, 41)
        Me.lciDataInicialAntecipacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicialAntecipacao.Text = "Data Inicial"
        Me.lciDataInicialAntecipacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicialAntecipacao.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciDataFinalAntecipacao
        '
        Me.lciDataFinalAntecipacao.Control = Me.dtpDataFinalAntecipacao
        Me.lciDataFinalAntecipacao.CustomizationFormText = "Data Final"
        Me.lciDataFinalAntecipacao.Location = New System.Drawing.Point(310, 0)
        Me.lciDataFinalAntecipacao.MaxSize = New System.Drawing.Size(106, 40)
        Me.lciDataFinalAntecipacao.MinSize = New System.Drawing.Size(106, 40)
        Me.lciDataFinalAntecipacao.Name = "lciDataFinalAntecipacao"
        Me.lciDataFinalAntecipacao.Size = New System.Drawing.Size(106, 41)
        Me.lciDataFinalAntecipacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinalAntecipacao.Text = "Data Final"
        Me.lciDataFinalAntecipacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinalAntecipacao.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciCriterioAntecipacao
        '
        Me.lciCriterioAntecipacao.Control = Me.txtCriterioAntecipacao
        Me.lciCriterioAntecipacao.CustomizationFormText = "Critério"
        Me.lciCriterioAntecipacao.Location = New System.Drawing.Point(416, 0)
        Me.lciCriterioAntecipacao.MinSize = New System.Drawing.Size(106, 41)
        Me.lciCriterioAntecipacao.Name = "lciCriterioAntecipacao"
        Me.lciCriterioAntecipacao.Size = New System.Drawing.Size(466, 41)
        Me.lciCriterioAntecipacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterioAntecipacao.Text = "Critério"
        Me.lciCriterioAntecipacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterioAntecipacao.TextSize = New System.Drawing.Size(53, 13)
        '
        'lciBtn
        '
        Me.lciBtn.Control = Me.btnFiltroAntecipacao
        Me.lciBtn.CustomizationFormText = "lciBtn"
        Me.lciBtn.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleRight
        Me.lciBtn.Location = New System.Drawing.Point(882, 0)
        Me.lciBtn.MaxSize = New System.Drawing.Size(74, 0)
        Me.lciBtn.MinSize = New System.Drawing.Size(74, 24)
        Me.lciBtn.Name = "lciBtn"
        Me.lciBtn.Size = New System.Drawing.Size(74, 41)
        Me.lciBtn.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtn.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtn.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.grdControlAntecipacao
        Me.LayoutControlItem15.CustomizationFormText = "Listagem"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(956, 408)
        Me.LayoutControlItem15.Text = "Listagem"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(53, 13)
        '
        'btnDiretorioAbrir
        '
        Me.btnDiretorioAbrir.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiretorioAbrir.Appearance.Options.UseFont = True
        Me.btnDiretorioAbrir.ImageOptions.Image = CType(resources.GetObject("btnDiretorioAbrir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDiretorioAbrir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDiretorioAbrir.Location = New System.Drawing.Point(912, 38)
        Me.btnDiretorioAbrir.Name = "btnDiretorioAbrir"
        Me.btnDiretorioAbrir.Size = New System.Drawing.Size(80, 40)
        Me.btnDiretorioAbrir.TabIndex = 13
        Me.btnDiretorioAbrir.Text = "Abrir"
        '
        'lblDiretorioPadrao
        '
        Me.lblDiretorioPadrao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiretorioPadrao.Appearance.Options.UseFont = True
        Me.lblDiretorioPadrao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblDiretorioPadrao.Location = New System.Drawing.Point(16, 54)
        Me.lblDiretorioPadrao.Name = "lblDiretorioPadrao"
        Me.lblDiretorioPadrao.Size = New System.Drawing.Size(892, 20)
        Me.lblDiretorioPadrao.TabIndex = 12
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.Header.Options.UseFont = True
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabGeral})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1008, 523)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabGeral
        '
        Me.tabGeral.CustomizationFormText = "TabbedControlGroup1"
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedTabPage = Me.abaBaixaRetorno
        Me.tabGeral.SelectedTabPageIndex = 1
        Me.tabGeral.Size = New System.Drawing.Size(1004, 519)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaGeraRemessa, Me.abaBaixaRetorno, Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.abaConfiguracao})
        '
        'abaBaixaRetorno
        '
        Me.abaBaixaRetorno.CustomizationFormText = "Baixa de Arquivo de Retorno"
        Me.abaBaixaRetorno.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9})
        Me.abaBaixaRetorno.Location = New System.Drawing.Point(0, 0)
        Me.abaBaixaRetorno.Name = "abaBaixaRetorno"
        Me.abaBaixaRetorno.Size = New System.Drawing.Size(980, 473)
        Me.abaBaixaRetorno.Text = "Baixa de Arquivo de Retorno"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblArquivoRetorno
        Me.LayoutControlItem3.CustomizationFormText = "Arquivo Retorno"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(896, 44)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Arquivo Retorno"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnArquivoRetorno
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(896, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdControlRetorno
        Me.LayoutControlItem9.CustomizationFormText = "Listagem"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(980, 429)
        Me.LayoutControlItem9.Text = "Listagem"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(99, 13)
        '
        'abaGeraRemessa
        '
        Me.abaGeraRemessa.CustomizationFormText = "Geração de Arquivo de Remessa"
        Me.abaGeraRemessa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciOpcaoHomologados, Me.lciDataInicial, Me.lciDataFinal, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.lciCriterio})
        Me.abaGeraRemessa.Location = New System.Drawing.Point(0, 0)
        Me.abaGeraRemessa.Name = "abaGeraRemessa"
        Me.abaGeraRemessa.Size = New System.Drawing.Size(980, 473)
        Me.abaGeraRemessa.Text = "Geração de Arquivo de Remessa"
        '
        'lciOpcaoHomologados
        '
        Me.lciOpcaoHomologados.Control = Me.cboHomologados
        Me.lciOpcaoHomologados.CustomizationFormText = "Homologados"
        Me.lciOpcaoHomologados.Location = New System.Drawing.Point(154, 0)
        Me.lciOpcaoHomologados.MaxSize = New System.Drawing.Size(144, 40)
        Me.lciOpcaoHomologados.MinSize = New System.Drawing.Size(144, 40)
        Me.lciOpcaoHomologados.Name = "lciOpcaoHomologados"
        Me.lciOpcaoHomologados.Size = New System.Drawing.Size(144, 44)
        Me.lciOpcaoHomologados.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoHomologados.Text = "Carteiras"
        Me.lciOpcaoHomologados.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciOpcaoHomologados.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciDataInicial
        '
        Me.lciDataInicial.Control = Me.dtpInicial
        Me.lciDataInicial.CustomizationFormText = "Data Inicial"
        Me.lciDataInicial.Location = New System.Drawing.Point(298, 0)
        Me.lciDataInicial.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.MinSize = New System.Drawing.Size(104, 40)
        Me.lciDataInicial.Name = "lciDataInicial"
        Me.lciDataInicial.Size = New System.Drawing.Size(104, 44)
        Me.lciDataInicial.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataInicial.Text = "Data Inicial"
        Me.lciDataInicial.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataInicial.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciDataFinal
        '
        Me.lciDataFinal.Control = Me.dtpFinal
        Me.lciDataFinal.CustomizationFormText = "Data Final"
        Me.lciDataFinal.Location = New System.Drawing.Point(402, 0)
        Me.lciDataFinal.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.MinSize = New System.Drawing.Size(104, 40)
        Me.lciDataFinal.Name = "lciDataFinal"
        Me.lciDataFinal.Size = New System.Drawing.Size(104, 44)
        Me.lciDataFinal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataFinal.Text = "Data Final"
        Me.lciDataFinal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataFinal.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnConsultaConta
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(936, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.grdControlBoletos
        Me.LayoutControlItem5.CustomizationFormText = "Boletos"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(980, 429)
        Me.LayoutControlItem5.Text = "Boletos"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cboOpcaoProcura
        Me.LayoutControlItem7.CustomizationFormText = "Opção de Procura"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(154, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(154, 44)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Opção de Procura"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(99, 13)
        '
        'lciCriterio
        '
        Me.lciCriterio.Control = Me.txtCriterio
        Me.lciCriterio.CustomizationFormText = "Critério"
        Me.lciCriterio.Location = New System.Drawing.Point(506, 0)
        Me.lciCriterio.MinSize = New System.Drawing.Size(119, 40)
        Me.lciCriterio.Name = "lciCriterio"
        Me.lciCriterio.Size = New System.Drawing.Size(430, 44)
        Me.lciCriterio.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCriterio.Text = "Critério"
        Me.lciCriterio.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCriterio.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Antecipação de Boletos"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(980, 473)
        Me.LayoutControlGroup2.Text = "Antecipação de Boletos"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lcBaseAntecipacao
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(980, 473)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Histórico"
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(980, 473)
        Me.LayoutControlGroup4.Text = "Histórico"
        Me.LayoutControlGroup4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'abaConfiguracao
        '
        Me.abaConfiguracao.CustomizationFormText = "Configuração"
        Me.abaConfiguracao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.abaConfiguracao.Location = New System.Drawing.Point(0, 0)
        Me.abaConfiguracao.Name = "abaConfiguracao"
        Me.abaConfiguracao.Size = New System.Drawing.Size(980, 473)
        Me.abaConfiguracao.Text = "Configuração"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblDiretorioPadrao
        Me.LayoutControlItem1.CustomizationFormText = "Pasta Padrão"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(103, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(896, 473)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Pasta Padrão"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(99, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnDiretorioAbrir
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(896, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(84, 44)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(84, 473)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'frm_financeiro_gestor_boletos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_gestor_boletos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestor de Boletos"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdControlRetorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewRetorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlBoletos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewBoletos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHomologados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseAntecipacao.ResumeLayout(False)
        CType(Me.grdControlAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCriterioAntecipacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinalAntecipacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDataFinalAntecipacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialAntecipacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicialAntecipacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFiltroAntecipacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFiltroAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicialAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinalAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterioAntecipacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaBaixaRetorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaGeraRemessa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoHomologados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCriterio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaConfiguracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
