Partial Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_suporte_atendimento))
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovoAtendimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIniciarAtendimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinalizarAtendimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTecnicoAtivos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluirAtendimento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLembrete = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRealizarAgendamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarOsAvulsa = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoNovo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoInicioAtendimento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoFinalizaAtendimento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoExcluiAtendimento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoTecnicoAtivo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoLembrete = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoAgendamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtLembrete = New DevExpress.XtraEditors.MemoEdit()
        Me.btnGravarStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.cboStatusTecnico = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblProximoTecnico = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimoTecnico = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimoAtendimentoData = New DevExpress.XtraEditors.LabelControl()
        Me.lblSenhaMaster = New DevExpress.XtraEditors.LabelControl()
        Me.lblTempoCorrido = New DevExpress.XtraEditors.LabelControl()
        Me.lblInicioAtendimento = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroAtendimento = New DevExpress.XtraEditors.LabelControl()
        Me.cboSubModulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboModulo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSolicitante = New DevExpress.XtraEditors.TextEdit()
        Me.lblSistema = New DevExpress.XtraEditors.LabelControl()
        Me.txtSolucao = New DevExpress.XtraEditors.MemoEdit()
        Me.txtOcorrencia = New DevExpress.XtraEditors.MemoEdit()
        Me.lblContato = New DevExpress.XtraEditors.LabelControl()
        Me.lblTelefone = New DevExpress.XtraEditors.LabelControl()
        Me.lblConsultor = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpj = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlPcs = New DevExpress.XtraGrid.GridControl()
        Me.grdViewPcs = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblNomeTecnico = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoTecnico = New DevExpress.XtraEditors.TextEdit()
        Me.dataAgenda = New DevExpress.XtraScheduler.SchedulerControl()
        Me.stCalendario = New DevExpress.XtraScheduler.SchedulerStorage()
        Me.grdControlAgenda = New DevExpress.XtraGrid.GridControl()
        Me.grdViewAgenda = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtHoraPrevisao = New DevExpress.XtraEditors.TimeEdit()
        Me.dtpPrevisao = New DevExpress.XtraEditors.DateEdit()
        Me.txtSolucaoHistorico = New DevExpress.XtraEditors.MemoEdit()
        Me.txtOcorrenciaHistorico = New DevExpress.XtraEditors.MemoEdit()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTexto = New DevExpress.XtraRichEdit.RichEditControl()
        Me.grdControlProdutos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaAtendimento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciSenhaMaster = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciProximoTecnico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaPendente = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaHistoricoAtendimento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaLayout = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaProdutos = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaHistoricoPcs = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaAgendamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tmrCalculaTempoAtendimento = New System.Windows.Forms.Timer()
        Me.tmrProximoTecnico = New System.Windows.Forms.Timer()
        Me.tmrAvisoTecnico = New System.Windows.Forms.Timer()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtLembrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatusTecnico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSubModulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolucao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoTecnico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stCalendario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPrevisao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPrevisao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPrevisao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolucaoHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcorrenciaHistorico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSenhaMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciProximoTecnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaHistoricoAtendimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaHistoricoPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaAgendamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.BarStaticItem2, Me.btnNovoAtendimento, Me.btnIniciarAtendimento, Me.btnFinalizarAtendimento, Me.btnTecnicoAtivos, Me.btnExcluirAtendimento, Me.btnLembrete, Me.btnRealizarAgendamento, Me.btnVoltar, Me.btnGerarOsAvulsa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 12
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
        'BarStaticItem2
        '
        Me.BarStaticItem2.Caption = "F2-Abre Consulta"
        Me.BarStaticItem2.Id = 2
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'btnNovoAtendimento
        '
        Me.btnNovoAtendimento.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atendimento(F3)"
        Me.btnNovoAtendimento.Id = 3
        Me.btnNovoAtendimento.ImageOptions.Image = CType(resources.GetObject("btnNovoAtendimento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovoAtendimento.ImageOptions.LargeImage = CType(resources.GetObject("btnNovoAtendimento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovoAtendimento.Name = "btnNovoAtendimento"
        '
        'btnIniciarAtendimento
        '
        Me.btnIniciarAtendimento.Caption = "Iniciar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atendimento(F5)"
        Me.btnIniciarAtendimento.Id = 4
        Me.btnIniciarAtendimento.ImageOptions.Image = CType(resources.GetObject("btnIniciarAtendimento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIniciarAtendimento.ImageOptions.LargeImage = CType(resources.GetObject("btnIniciarAtendimento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIniciarAtendimento.Name = "btnIniciarAtendimento"
        '
        'btnFinalizarAtendimento
        '
        Me.btnFinalizarAtendimento.Caption = "Finalizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atendimento(F12)"
        Me.btnFinalizarAtendimento.Id = 5
        Me.btnFinalizarAtendimento.ImageOptions.Image = CType(resources.GetObject("btnFinalizarAtendimento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFinalizarAtendimento.ImageOptions.LargeImage = CType(resources.GetObject("btnFinalizarAtendimento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFinalizarAtendimento.Name = "btnFinalizarAtendimento"
        '
        'btnTecnicoAtivos
        '
        Me.btnTecnicoAtivos.Caption = "Técnicos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ativos"
        Me.btnTecnicoAtivos.Id = 6
        Me.btnTecnicoAtivos.ImageOptions.Image = CType(resources.GetObject("btnTecnicoAtivos.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTecnicoAtivos.ImageOptions.LargeImage = CType(resources.GetObject("btnTecnicoAtivos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTecnicoAtivos.Name = "btnTecnicoAtivos"
        '
        'btnExcluirAtendimento
        '
        Me.btnExcluirAtendimento.Caption = "Excluir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Atendimento"
        Me.btnExcluirAtendimento.Id = 7
        Me.btnExcluirAtendimento.ImageOptions.Image = CType(resources.GetObject("btnExcluirAtendimento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcluirAtendimento.ImageOptions.LargeImage = CType(resources.GetObject("btnExcluirAtendimento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExcluirAtendimento.Name = "btnExcluirAtendimento"
        '
        'btnLembrete
        '
        Me.btnLembrete.Caption = "Lembrete"
        Me.btnLembrete.Id = 8
        Me.btnLembrete.ImageOptions.Image = CType(resources.GetObject("btnLembrete.ImageOptions.Image"), System.Drawing.Image)
        Me.btnLembrete.ImageOptions.LargeImage = CType(resources.GetObject("btnLembrete.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnLembrete.Name = "btnLembrete"
        '
        'btnRealizarAgendamento
        '
        Me.btnRealizarAgendamento.Caption = "Realizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Agendamento"
        Me.btnRealizarAgendamento.Id = 9
        Me.btnRealizarAgendamento.ImageOptions.Image = CType(resources.GetObject("btnRealizarAgendamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRealizarAgendamento.ImageOptions.LargeImage = CType(resources.GetObject("btnRealizarAgendamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRealizarAgendamento.Name = "btnRealizarAgendamento"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 10
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnGerarOsAvulsa
        '
        Me.btnGerarOsAvulsa.Caption = "Gerar OS Avulsa"
        Me.btnGerarOsAvulsa.Id = 11
        Me.btnGerarOsAvulsa.ImageOptions.Image = CType(resources.GetObject("btnGerarOsAvulsa.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGerarOsAvulsa.ImageOptions.LargeImage = CType(resources.GetObject("btnGerarOsAvulsa.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGerarOsAvulsa.Name = "btnGerarOsAvulsa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grupoNovo, Me.grupoInicioAtendimento, Me.grupoFinalizaAtendimento, Me.grupoExcluiAtendimento, Me.grupoTecnicoAtivo, Me.grupoLembrete, Me.grupoAgendamento, Me.grupoVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'grupoNovo
        '
        Me.grupoNovo.AllowTextClipping = False
        Me.grupoNovo.ItemLinks.Add(Me.btnNovoAtendimento)
        Me.grupoNovo.Name = "grupoNovo"
        Me.grupoNovo.ShowCaptionButton = False
        '
        'grupoInicioAtendimento
        '
        Me.grupoInicioAtendimento.AllowTextClipping = False
        Me.grupoInicioAtendimento.ItemLinks.Add(Me.btnIniciarAtendimento)
        Me.grupoInicioAtendimento.Name = "grupoInicioAtendimento"
        Me.grupoInicioAtendimento.ShowCaptionButton = False
        '
        'grupoFinalizaAtendimento
        '
        Me.grupoFinalizaAtendimento.AllowTextClipping = False
        Me.grupoFinalizaAtendimento.ItemLinks.Add(Me.btnFinalizarAtendimento)
        Me.grupoFinalizaAtendimento.Name = "grupoFinalizaAtendimento"
        Me.grupoFinalizaAtendimento.ShowCaptionButton = False
        '
        'grupoExcluiAtendimento
        '
        Me.grupoExcluiAtendimento.AllowTextClipping = False
        Me.grupoExcluiAtendimento.ItemLinks.Add(Me.btnExcluirAtendimento)
        Me.grupoExcluiAtendimento.Name = "grupoExcluiAtendimento"
        Me.grupoExcluiAtendimento.ShowCaptionButton = False
        '
        'grupoTecnicoAtivo
        '
        Me.grupoTecnicoAtivo.AllowTextClipping = False
        Me.grupoTecnicoAtivo.ItemLinks.Add(Me.btnTecnicoAtivos)
        Me.grupoTecnicoAtivo.Name = "grupoTecnicoAtivo"
        Me.grupoTecnicoAtivo.ShowCaptionButton = False
        '
        'grupoLembrete
        '
        Me.grupoLembrete.AllowTextClipping = False
        Me.grupoLembrete.ItemLinks.Add(Me.btnLembrete)
        Me.grupoLembrete.Name = "grupoLembrete"
        Me.grupoLembrete.ShowCaptionButton = False
        '
        'grupoAgendamento
        '
        Me.grupoAgendamento.AllowTextClipping = False
        Me.grupoAgendamento.ItemLinks.Add(Me.btnRealizarAgendamento)
        Me.grupoAgendamento.ItemLinks.Add(Me.btnGerarOsAvulsa)
        Me.grupoAgendamento.Name = "grupoAgendamento"
        Me.grupoAgendamento.ShowCaptionButton = False
        '
        'grupoVoltar
        '
        Me.grupoVoltar.AllowTextClipping = False
        Me.grupoVoltar.ItemLinks.Add(Me.btnVoltar)
        Me.grupoVoltar.Name = "grupoVoltar"
        Me.grupoVoltar.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem2)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.txtLembrete)
        Me.LayoutControl1.Controls.Add(Me.btnGravarStatus)
        Me.LayoutControl1.Controls.Add(Me.cboStatusTecnico)
        Me.LayoutControl1.Controls.Add(Me.lblProximoTecnico)
        Me.LayoutControl1.Controls.Add(Me.lblUltimoTecnico)
        Me.LayoutControl1.Controls.Add(Me.lblUltimoAtendimentoData)
        Me.LayoutControl1.Controls.Add(Me.lblSenhaMaster)
        Me.LayoutControl1.Controls.Add(Me.lblTempoCorrido)
        Me.LayoutControl1.Controls.Add(Me.lblInicioAtendimento)
        Me.LayoutControl1.Controls.Add(Me.lblNumeroAtendimento)
        Me.LayoutControl1.Controls.Add(Me.cboSubModulo)
        Me.LayoutControl1.Controls.Add(Me.cboModulo)
        Me.LayoutControl1.Controls.Add(Me.txtSolicitante)
        Me.LayoutControl1.Controls.Add(Me.lblSistema)
        Me.LayoutControl1.Controls.Add(Me.txtSolucao)
        Me.LayoutControl1.Controls.Add(Me.txtOcorrencia)
        Me.LayoutControl1.Controls.Add(Me.lblContato)
        Me.LayoutControl1.Controls.Add(Me.lblTelefone)
        Me.LayoutControl1.Controls.Add(Me.lblConsultor)
        Me.LayoutControl1.Controls.Add(Me.lblCnpj)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCliente)
        Me.LayoutControl1.Controls.Add(Me.grdControlPendente)
        Me.LayoutControl1.Controls.Add(Me.grdControlPcs)
        Me.LayoutControl1.Controls.Add(Me.lblNomeTecnico)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoTecnico)
        Me.LayoutControl1.Controls.Add(Me.dataAgenda)
        Me.LayoutControl1.Controls.Add(Me.grdControlAgenda)
        Me.LayoutControl1.Controls.Add(Me.txtHoraPrevisao)
        Me.LayoutControl1.Controls.Add(Me.dtpPrevisao)
        Me.LayoutControl1.Controls.Add(Me.txtSolucaoHistorico)
        Me.LayoutControl1.Controls.Add(Me.txtOcorrenciaHistorico)
        Me.LayoutControl1.Controls.Add(Me.grdControlHistorico)
        Me.LayoutControl1.Controls.Add(Me.txtTexto)
        Me.LayoutControl1.Controls.Add(Me.grdControlProdutos)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(490, 402, 250, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1008, 523)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtLembrete
        '
        Me.txtLembrete.Location = New System.Drawing.Point(515, 128)
        Me.txtLembrete.MenuManager = Me.RibbonControl1
        Me.txtLembrete.Name = "txtLembrete"
        Me.txtLembrete.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLembrete.Properties.Appearance.Options.UseFont = True
        Me.txtLembrete.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtLembrete.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtLembrete.Properties.ReadOnly = True
        Me.txtLembrete.Size = New System.Drawing.Size(240, 386)
        Me.txtLembrete.TabIndex = 33
        '
        'btnGravarStatus
        '
        Me.btnGravarStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGravarStatus.Appearance.Options.UseFont = True
        Me.btnGravarStatus.ImageOptions.Image = CType(resources.GetObject("btnGravarStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravarStatus.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnGravarStatus.Location = New System.Drawing.Point(764, 430)
        Me.btnGravarStatus.Name = "btnGravarStatus"
        Me.btnGravarStatus.Size = New System.Drawing.Size(230, 30)
        Me.btnGravarStatus.TabIndex = 25
        Me.btnGravarStatus.Text = "Gravar Status"
        '
        'cboStatusTecnico
        '
        Me.cboStatusTecnico.Location = New System.Drawing.Point(764, 401)
        Me.cboStatusTecnico.MenuManager = Me.RibbonControl1
        Me.cboStatusTecnico.Name = "cboStatusTecnico"
        Me.cboStatusTecnico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatusTecnico.Properties.Appearance.Options.UseFont = True
        Me.cboStatusTecnico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboStatusTecnico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboStatusTecnico.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboStatusTecnico.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboStatusTecnico.Size = New System.Drawing.Size(230, 22)
        Me.cboStatusTecnico.TabIndex = 24
        '
        'lblProximoTecnico
        '
        Me.lblProximoTecnico.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProximoTecnico.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProximoTecnico.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblProximoTecnico.Appearance.Options.UseBackColor = True
        Me.lblProximoTecnico.Appearance.Options.UseFont = True
        Me.lblProximoTecnico.Appearance.Options.UseForeColor = True
        Me.lblProximoTecnico.Appearance.Options.UseTextOptions = True
        Me.lblProximoTecnico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProximoTecnico.Location = New System.Drawing.Point(764, 351)
        Me.lblProximoTecnico.Name = "lblProximoTecnico"
        Me.lblProximoTecnico.Size = New System.Drawing.Size(230, 30)
        Me.lblProximoTecnico.TabIndex = 23
        '
        'lblUltimoTecnico
        '
        Me.lblUltimoTecnico.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoTecnico.Appearance.Options.UseFont = True
        Me.lblUltimoTecnico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblUltimoTecnico.Location = New System.Drawing.Point(764, 311)
        Me.lblUltimoTecnico.Name = "lblUltimoTecnico"
        Me.lblUltimoTecnico.Size = New System.Drawing.Size(230, 20)
        Me.lblUltimoTecnico.TabIndex = 22
        '
        'lblUltimoAtendimentoData
        '
        Me.lblUltimoAtendimentoData.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimoAtendimentoData.Appearance.Options.UseFont = True
        Me.lblUltimoAtendimentoData.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblUltimoAtendimentoData.Location = New System.Drawing.Point(764, 271)
        Me.lblUltimoAtendimentoData.Name = "lblUltimoAtendimentoData"
        Me.lblUltimoAtendimentoData.Size = New System.Drawing.Size(230, 20)
        Me.lblUltimoAtendimentoData.TabIndex = 21
        '
        'lblSenhaMaster
        '
        Me.lblSenhaMaster.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblSenhaMaster.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSenhaMaster.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblSenhaMaster.Appearance.Options.UseBackColor = True
        Me.lblSenhaMaster.Appearance.Options.UseFont = True
        Me.lblSenhaMaster.Appearance.Options.UseForeColor = True
        Me.lblSenhaMaster.Appearance.Options.UseTextOptions = True
        Me.lblSenhaMaster.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSenhaMaster.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblSenhaMaster.Location = New System.Drawing.Point(764, 221)
        Me.lblSenhaMaster.Name = "lblSenhaMaster"
        Me.lblSenhaMaster.Size = New System.Drawing.Size(230, 30)
        Me.lblSenhaMaster.TabIndex = 20
        '
        'lblTempoCorrido
        '
        Me.lblTempoCorrido.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblTempoCorrido.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoCorrido.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblTempoCorrido.Appearance.Options.UseBackColor = True
        Me.lblTempoCorrido.Appearance.Options.UseFont = True
        Me.lblTempoCorrido.Appearance.Options.UseForeColor = True
        Me.lblTempoCorrido.Appearance.Options.UseTextOptions = True
        Me.lblTempoCorrido.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTempoCorrido.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblTempoCorrido.Location = New System.Drawing.Point(764, 171)
        Me.lblTempoCorrido.Name = "lblTempoCorrido"
        Me.lblTempoCorrido.Size = New System.Drawing.Size(230, 30)
        Me.lblTempoCorrido.TabIndex = 19
        '
        'lblInicioAtendimento
        '
        Me.lblInicioAtendimento.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblInicioAtendimento.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInicioAtendimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInicioAtendimento.Appearance.Options.UseBackColor = True
        Me.lblInicioAtendimento.Appearance.Options.UseFont = True
        Me.lblInicioAtendimento.Appearance.Options.UseForeColor = True
        Me.lblInicioAtendimento.Appearance.Options.UseTextOptions = True
        Me.lblInicioAtendimento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInicioAtendimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblInicioAtendimento.Location = New System.Drawing.Point(764, 121)
        Me.lblInicioAtendimento.Name = "lblInicioAtendimento"
        Me.lblInicioAtendimento.Size = New System.Drawing.Size(230, 30)
        Me.lblInicioAtendimento.TabIndex = 18
        '
        'lblNumeroAtendimento
        '
        Me.lblNumeroAtendimento.Appearance.BackColor = System.Drawing.Color.Black
        Me.lblNumeroAtendimento.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroAtendimento.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNumeroAtendimento.Appearance.Options.UseBackColor = True
        Me.lblNumeroAtendimento.Appearance.Options.UseFont = True
        Me.lblNumeroAtendimento.Appearance.Options.UseForeColor = True
        Me.lblNumeroAtendimento.Appearance.Options.UseTextOptions = True
        Me.lblNumeroAtendimento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNumeroAtendimento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblNumeroAtendimento.Location = New System.Drawing.Point(764, 71)
        Me.lblNumeroAtendimento.Name = "lblNumeroAtendimento"
        Me.lblNumeroAtendimento.Size = New System.Drawing.Size(230, 30)
        Me.lblNumeroAtendimento.TabIndex = 17
        '
        'cboSubModulo
        '
        Me.cboSubModulo.Location = New System.Drawing.Point(233, 87)
        Me.cboSubModulo.MenuManager = Me.RibbonControl1
        Me.cboSubModulo.Name = "cboSubModulo"
        Me.cboSubModulo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSubModulo.Properties.Appearance.Options.UseFont = True
        Me.cboSubModulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboSubModulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboSubModulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSubModulo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSubModulo.Size = New System.Drawing.Size(130, 20)
        Me.cboSubModulo.TabIndex = 3
        '
        'cboModulo
        '
        Me.cboModulo.EnterMoveNextControl = True
        Me.cboModulo.Location = New System.Drawing.Point(107, 87)
        Me.cboModulo.MenuManager = Me.RibbonControl1
        Me.cboModulo.Name = "cboModulo"
        Me.cboModulo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModulo.Properties.Appearance.Options.UseFont = True
        Me.cboModulo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboModulo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboModulo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModulo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboModulo.Size = New System.Drawing.Size(122, 20)
        Me.cboModulo.TabIndex = 2
        '
        'txtSolicitante
        '
        Me.txtSolicitante.EnterMoveNextControl = True
        Me.txtSolicitante.Location = New System.Drawing.Point(9, 87)
        Me.txtSolicitante.MenuManager = Me.RibbonControl1
        Me.txtSolicitante.Name = "txtSolicitante"
        Me.txtSolicitante.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolicitante.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitante.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSolicitante.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSolicitante.Size = New System.Drawing.Size(94, 20)
        Me.txtSolicitante.TabIndex = 1
        '
        'lblSistema
        '
        Me.lblSistema.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSistema.Appearance.Options.UseFont = True
        Me.lblSistema.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblSistema.Location = New System.Drawing.Point(367, 87)
        Me.lblSistema.Name = "lblSistema"
        Me.lblSistema.Size = New System.Drawing.Size(120, 20)
        Me.lblSistema.TabIndex = 13
        '
        'txtSolucao
        '
        Me.txtSolucao.Location = New System.Drawing.Point(9, 327)
        Me.txtSolucao.MenuManager = Me.RibbonControl1
        Me.txtSolucao.Name = "txtSolucao"
        Me.txtSolucao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolucao.Properties.Appearance.Options.UseFont = True
        Me.txtSolucao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSolucao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSolucao.Size = New System.Drawing.Size(502, 187)
        Me.txtSolucao.TabIndex = 5
        '
        'txtOcorrencia
        '
        Me.txtOcorrencia.Location = New System.Drawing.Point(9, 128)
        Me.txtOcorrencia.MenuManager = Me.RibbonControl1
        Me.txtOcorrencia.Name = "txtOcorrencia"
        Me.txtOcorrencia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOcorrencia.Properties.Appearance.Options.UseFont = True
        Me.txtOcorrencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOcorrencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOcorrencia.Size = New System.Drawing.Size(502, 179)
        Me.txtOcorrencia.TabIndex = 4
        '
        'lblContato
        '
        Me.lblContato.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.Appearance.Options.UseFont = True
        Me.lblContato.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblContato.Location = New System.Drawing.Point(491, 87)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.Size = New System.Drawing.Size(140, 20)
        Me.lblContato.TabIndex = 10
        '
        'lblTelefone
        '
        Me.lblTelefone.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.Appearance.Options.UseFont = True
        Me.lblTelefone.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblTelefone.Location = New System.Drawing.Point(635, 87)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(120, 20)
        Me.lblTelefone.TabIndex = 9
        '
        'lblConsultor
        '
        Me.lblConsultor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultor.Appearance.Options.UseFont = True
        Me.lblConsultor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblConsultor.Location = New System.Drawing.Point(521, 47)
        Me.lblConsultor.Name = "lblConsultor"
        Me.lblConsultor.Size = New System.Drawing.Size(120, 20)
        Me.lblConsultor.TabIndex = 8
        '
        'lblCnpj
        '
        Me.lblCnpj.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpj.Appearance.Options.UseFont = True
        Me.lblCnpj.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblCnpj.Location = New System.Drawing.Point(645, 47)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(110, 20)
        Me.lblCnpj.TabIndex = 7
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.Appearance.Options.UseFont = True
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblRazao.Location = New System.Drawing.Point(311, 47)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(206, 20)
        Me.lblRazao.TabIndex = 6
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblFantasia.Location = New System.Drawing.Point(113, 47)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(194, 20)
        Me.lblFantasia.TabIndex = 5
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.Location = New System.Drawing.Point(9, 47)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoCliente.TabIndex = 0
        '
        'grdControlPendente
        '
        Me.grdControlPendente.Location = New System.Drawing.Point(9, 47)
        Me.grdControlPendente.MainView = Me.grdViewPendente
        Me.grdControlPendente.MenuManager = Me.RibbonControl1
        Me.grdControlPendente.Name = "grdControlPendente"
        Me.grdControlPendente.Size = New System.Drawing.Size(990, 467)
        Me.grdControlPendente.TabIndex = 32
        Me.grdControlPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPendente})
        '
        'grdViewPendente
        '
        Me.grdViewPendente.GridControl = Me.grdControlPendente
        Me.grdViewPendente.Name = "grdViewPendente"
        '
        'grdControlPcs
        '
        Me.grdControlPcs.Location = New System.Drawing.Point(9, 47)
        Me.grdControlPcs.MainView = Me.grdViewPcs
        Me.grdControlPcs.MenuManager = Me.RibbonControl1
        Me.grdControlPcs.Name = "grdControlPcs"
        Me.grdControlPcs.Size = New System.Drawing.Size(990, 467)
        Me.grdControlPcs.TabIndex = 30
        Me.grdControlPcs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewPcs})
        '
        'grdViewPcs
        '
        Me.grdViewPcs.GridControl = Me.grdControlPcs
        Me.grdViewPcs.Name = "grdViewPcs"
        '
        'lblNomeTecnico
        '
        Me.lblNomeTecnico.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTecnico.Appearance.Options.UseFont = True
        Me.lblNomeTecnico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblNomeTecnico.Location = New System.Drawing.Point(341, 47)
        Me.lblNomeTecnico.Name = "lblNomeTecnico"
        Me.lblNomeTecnico.Size = New System.Drawing.Size(658, 20)
        Me.lblNomeTecnico.TabIndex = 42
        '
        'txtCodigoTecnico
        '
        Me.txtCodigoTecnico.Location = New System.Drawing.Point(217, 47)
        Me.txtCodigoTecnico.MenuManager = Me.RibbonControl1
        Me.txtCodigoTecnico.Name = "txtCodigoTecnico"
        Me.txtCodigoTecnico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoTecnico.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoTecnico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoTecnico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoTecnico.Size = New System.Drawing.Size(120, 20)
        Me.txtCodigoTecnico.TabIndex = 36
        '
        'dataAgenda
        '
        Me.dataAgenda.DataStorage = Me.stCalendario
        Me.dataAgenda.Location = New System.Drawing.Point(516, 71)
        Me.dataAgenda.MenuManager = Me.RibbonControl1
        Me.dataAgenda.Name = "dataAgenda"
        Me.dataAgenda.OptionsRangeControl.RangeMaximum = New Date(2023, 4, 1, 0, 0, 0, 0)
        Me.dataAgenda.OptionsRangeControl.RangeMinimum = New Date(2023, 1, 1, 0, 0, 0, 0)
        Me.dataAgenda.Size = New System.Drawing.Size(483, 443)
        Me.dataAgenda.Start = New Date(2017, 9, 21, 0, 0, 0, 0)
        Me.dataAgenda.TabIndex = 38
        Me.dataAgenda.Text = "SchedulerControl1"
        Me.dataAgenda.Views.DayView.TimeRulers.Add(TimeRuler2)
        Me.dataAgenda.Views.WorkWeekView.TimeRulers.Add(TimeRuler1)
        '
        'grdControlAgenda
        '
        Me.grdControlAgenda.Location = New System.Drawing.Point(9, 87)
        Me.grdControlAgenda.MainView = Me.grdViewAgenda
        Me.grdControlAgenda.MenuManager = Me.RibbonControl1
        Me.grdControlAgenda.Name = "grdControlAgenda"
        Me.grdControlAgenda.Size = New System.Drawing.Size(503, 427)
        Me.grdControlAgenda.TabIndex = 37
        Me.grdControlAgenda.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewAgenda})
        '
        'grdViewAgenda
        '
        Me.grdViewAgenda.GridControl = Me.grdControlAgenda
        Me.grdViewAgenda.Name = "grdViewAgenda"
        '
        'txtHoraPrevisao
        '
        Me.txtHoraPrevisao.EditValue = New Date(2017, 9, 21, 0, 0, 0, 0)
        Me.txtHoraPrevisao.EnterMoveNextControl = True
        Me.txtHoraPrevisao.Location = New System.Drawing.Point(123, 47)
        Me.txtHoraPrevisao.MenuManager = Me.RibbonControl1
        Me.txtHoraPrevisao.Name = "txtHoraPrevisao"
        Me.txtHoraPrevisao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraPrevisao.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPrevisao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHoraPrevisao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtHoraPrevisao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraPrevisao.Size = New System.Drawing.Size(90, 20)
        Me.txtHoraPrevisao.TabIndex = 35
        '
        'dtpPrevisao
        '
        Me.dtpPrevisao.EditValue = New Date(2017, 9, 21, 12, 50, 25, 44)
        Me.dtpPrevisao.EnterMoveNextControl = True
        Me.dtpPrevisao.Location = New System.Drawing.Point(9, 47)
        Me.dtpPrevisao.MenuManager = Me.RibbonControl1
        Me.dtpPrevisao.Name = "dtpPrevisao"
        Me.dtpPrevisao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPrevisao.Properties.Appearance.Options.UseFont = True
        Me.dtpPrevisao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dtpPrevisao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.dtpPrevisao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPrevisao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPrevisao.Size = New System.Drawing.Size(110, 20)
        Me.dtpPrevisao.TabIndex = 34
        '
        'txtSolucaoHistorico
        '
        Me.txtSolucaoHistorico.Location = New System.Drawing.Point(506, 289)
        Me.txtSolucaoHistorico.MenuManager = Me.RibbonControl1
        Me.txtSolucaoHistorico.Name = "txtSolucaoHistorico"
        Me.txtSolucaoHistorico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolucaoHistorico.Properties.Appearance.Options.UseFont = True
        Me.txtSolucaoHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSolucaoHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSolucaoHistorico.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtSolucaoHistorico.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtSolucaoHistorico.Properties.ReadOnly = True
        Me.txtSolucaoHistorico.Size = New System.Drawing.Size(493, 225)
        Me.txtSolucaoHistorico.TabIndex = 28
        '
        'txtOcorrenciaHistorico
        '
        Me.txtOcorrenciaHistorico.Location = New System.Drawing.Point(9, 289)
        Me.txtOcorrenciaHistorico.MenuManager = Me.RibbonControl1
        Me.txtOcorrenciaHistorico.Name = "txtOcorrenciaHistorico"
        Me.txtOcorrenciaHistorico.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOcorrenciaHistorico.Properties.Appearance.Options.UseFont = True
        Me.txtOcorrenciaHistorico.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtOcorrenciaHistorico.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtOcorrenciaHistorico.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.txtOcorrenciaHistorico.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtOcorrenciaHistorico.Properties.ReadOnly = True
        Me.txtOcorrenciaHistorico.Size = New System.Drawing.Size(493, 225)
        Me.txtOcorrenciaHistorico.TabIndex = 27
        '
        'grdControlHistorico
        '
        Me.grdControlHistorico.Location = New System.Drawing.Point(9, 47)
        Me.grdControlHistorico.MainView = Me.grdViewHistorico
        Me.grdControlHistorico.MenuManager = Me.RibbonControl1
        Me.grdControlHistorico.Name = "grdControlHistorico"
        Me.grdControlHistorico.Size = New System.Drawing.Size(990, 222)
        Me.grdControlHistorico.TabIndex = 26
        Me.grdControlHistorico.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewHistorico})
        '
        'grdViewHistorico
        '
        Me.grdViewHistorico.GridControl = Me.grdControlHistorico
        Me.grdViewHistorico.Name = "grdViewHistorico"
        '
        'txtTexto
        '
        Me.txtTexto.Location = New System.Drawing.Point(9, 47)
        Me.txtTexto.MenuManager = Me.RibbonControl1
        Me.txtTexto.Name = "txtTexto"
        Me.txtTexto.ReadOnly = True
        Me.txtTexto.Size = New System.Drawing.Size(990, 467)
        Me.txtTexto.TabIndex = 31
        '
        'grdControlProdutos
        '
        Me.grdControlProdutos.Location = New System.Drawing.Point(9, 47)
        Me.grdControlProdutos.MainView = Me.grdViewProdutos
        Me.grdControlProdutos.MenuManager = Me.RibbonControl1
        Me.grdControlProdutos.Name = "grdControlProdutos"
        Me.grdControlProdutos.Size = New System.Drawing.Size(990, 467)
        Me.grdControlProdutos.TabIndex = 29
        Me.grdControlProdutos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutos})
        '
        'grdViewProdutos
        '
        Me.grdViewProdutos.GridControl = Me.grdControlProdutos
        Me.grdViewProdutos.Name = "grdViewProdutos"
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
        Me.tabGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.tabGeral.SelectedTabPage = Me.abaAtendimento
        Me.tabGeral.SelectedTabPageIndex = 1
        Me.tabGeral.Size = New System.Drawing.Size(1004, 519)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaPendente, Me.abaAtendimento, Me.abaHistoricoAtendimento, Me.abaLayout, Me.abaProdutos, Me.abaHistoricoPcs, Me.abaAgendamento})
        '
        'abaAtendimento
        '
        Me.abaAtendimento.CustomizationFormText = "Atendimento"
        Me.abaAtendimento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlGroup2, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem27})
        Me.abaAtendimento.Location = New System.Drawing.Point(0, 0)
        Me.abaAtendimento.Name = "abaAtendimento"
        Me.abaAtendimento.Size = New System.Drawing.Size(994, 487)
        Me.abaAtendimento.Text = "Atendimento"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblCnpj
        Me.LayoutControlItem4.CustomizationFormText = "Cnpj"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(636, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Cnpj"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lblSistema
        Me.LayoutControlItem10.CustomizationFormText = "Sistema"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(358, 40)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(124, 41)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Sistema"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cboModulo
        Me.LayoutControlItem12.CustomizationFormText = "Módulo"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(98, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(126, 41)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(126, 41)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Módulo"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.cboSubModulo
        Me.LayoutControlItem13.CustomizationFormText = "Sub-Módulo"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(224, 40)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(0, 41)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(134, 41)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.Text = "Sub-Módulo"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Status"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.lciSenhaMaster, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.lciProximoTecnico, Me.LayoutControlItem20, Me.LayoutControlItem19})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(750, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(244, 487)
        Me.LayoutControlGroup2.Text = "Status"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblNumeroAtendimento
        Me.LayoutControlItem14.CustomizationFormText = "Nº Atendimento"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.Text = "Nº Atendimento"
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblInicioAtendimento
        Me.LayoutControlItem15.CustomizationFormText = "Inicio Atendimento"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Inicio Atendimento"
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblTempoCorrido
        Me.LayoutControlItem16.CustomizationFormText = "Tempo Decorrido"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 100)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(234, 50)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Tempo Decorrido"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(441, 13)
        '
        'lciSenhaMaster
        '
        Me.lciSenhaMaster.Control = Me.lblSenhaMaster
        Me.lciSenhaMaster.CustomizationFormText = "Senha Master"
        Me.lciSenhaMaster.Location = New System.Drawing.Point(0, 150)
        Me.lciSenhaMaster.MaxSize = New System.Drawing.Size(234, 50)
        Me.lciSenhaMaster.MinSize = New System.Drawing.Size(234, 50)
        Me.lciSenhaMaster.Name = "lciSenhaMaster"
        Me.lciSenhaMaster.Size = New System.Drawing.Size(234, 50)
        Me.lciSenhaMaster.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSenhaMaster.Text = "Senha Master"
        Me.lciSenhaMaster.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciSenhaMaster.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lblUltimoAtendimentoData
        Me.LayoutControlItem17.CustomizationFormText = "Último Atendimento"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(234, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Último Atendimento"
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.lblUltimoTecnico
        Me.LayoutControlItem18.CustomizationFormText = "Último Técnico"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem18.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem18.MinSize = New System.Drawing.Size(126, 40)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(234, 40)
        Me.LayoutControlItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem18.Text = "Último Técnico"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(441, 13)
        '
        'lciProximoTecnico
        '
        Me.lciProximoTecnico.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lciProximoTecnico.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lciProximoTecnico.Control = Me.lblProximoTecnico
        Me.lciProximoTecnico.CustomizationFormText = "Próximo Técnico"
        Me.lciProximoTecnico.Location = New System.Drawing.Point(0, 280)
        Me.lciProximoTecnico.MaxSize = New System.Drawing.Size(0, 50)
        Me.lciProximoTecnico.MinSize = New System.Drawing.Size(126, 50)
        Me.lciProximoTecnico.Name = "lciProximoTecnico"
        Me.lciProximoTecnico.Size = New System.Drawing.Size(234, 50)
        Me.lciProximoTecnico.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciProximoTecnico.Text = "Próximo Técnico"
        Me.lciProximoTecnico.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciProximoTecnico.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem20.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutControlItem20.Control = Me.cboStatusTecnico
        Me.LayoutControlItem20.CustomizationFormText = "Seu Status"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 330)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 45)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(126, 45)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(234, 45)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Seu Status"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.btnGravarStatus
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 375)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(208, 34)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(234, 83)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblContato
        Me.LayoutControlItem7.CustomizationFormText = "Contato"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(482, 40)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(144, 41)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Contato"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblConsultor
        Me.LayoutControlItem5.CustomizationFormText = "Consultor"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(512, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Consultor"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lblTelefone
        Me.LayoutControlItem6.CustomizationFormText = "Telefone"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(626, 40)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(124, 41)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Telefone"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtCodigoCliente
        Me.LayoutControlItem1.CustomizationFormText = "Código(F2)"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Código(F2)"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lblFantasia
        Me.LayoutControlItem2.CustomizationFormText = "Fantasia"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(104, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(198, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Fantasia"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblRazao
        Me.LayoutControlItem3.CustomizationFormText = "Razão Social"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(302, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(210, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Razão Social"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtSolicitante
        Me.LayoutControlItem11.CustomizationFormText = "Solicitante"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(75, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(98, 41)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Solicitante"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtOcorrencia
        Me.LayoutControlItem8.CustomizationFormText = "Ocorrência"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(119, 36)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(506, 199)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Ocorrência"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtSolucao
        Me.LayoutControlItem9.CustomizationFormText = "Solução"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(119, 37)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(506, 207)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.Text = "Solução"
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtLembrete
        Me.LayoutControlItem27.CustomizationFormText = "Lembrete"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(506, 81)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(244, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(244, 36)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(244, 406)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Lembrete"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(441, 13)
        '
        'abaPendente
        '
        Me.abaPendente.CustomizationFormText = "Pendente"
        Me.abaPendente.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26})
        Me.abaPendente.Location = New System.Drawing.Point(0, 0)
        Me.abaPendente.Name = "abaPendente"
        Me.abaPendente.Size = New System.Drawing.Size(994, 487)
        Me.abaPendente.Text = "Pendente"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.grdControlPendente
        Me.LayoutControlItem26.CustomizationFormText = "Atendimento Pendente"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem26.Text = "Atendimento Pendente (Duplo Click ou Enter = Carrega Atendimento)"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(441, 13)
        '
        'abaHistoricoAtendimento
        '
        Me.abaHistoricoAtendimento.CustomizationFormText = "Histórico Atendimento"
        Me.abaHistoricoAtendimento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23})
        Me.abaHistoricoAtendimento.Location = New System.Drawing.Point(0, 0)
        Me.abaHistoricoAtendimento.Name = "abaHistoricoAtendimento"
        Me.abaHistoricoAtendimento.Size = New System.Drawing.Size(994, 487)
        Me.abaHistoricoAtendimento.Text = "Histórico Atendimento"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.grdControlHistorico
        Me.LayoutControlItem21.CustomizationFormText = "Atendimentos"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(994, 242)
        Me.LayoutControlItem21.Text = "Atendimentos"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtOcorrenciaHistorico
        Me.LayoutControlItem22.CustomizationFormText = "Ocorrência"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 242)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(497, 245)
        Me.LayoutControlItem22.Text = "Ocorrência"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(441, 13)
        Me.LayoutControlItem22.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtSolucaoHistorico
        Me.LayoutControlItem23.CustomizationFormText = "Solução"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(497, 242)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(497, 245)
        Me.LayoutControlItem23.Text = "Solução"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(441, 13)
        Me.LayoutControlItem23.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'abaLayout
        '
        Me.abaLayout.CustomizationFormText = "Layout"
        Me.abaLayout.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLayout})
        Me.abaLayout.Location = New System.Drawing.Point(0, 0)
        Me.abaLayout.Name = "abaLayout"
        Me.abaLayout.Size = New System.Drawing.Size(994, 487)
        Me.abaLayout.Text = "Layout"
        '
        'lciLayout
        '
        Me.lciLayout.Control = Me.txtTexto
        Me.lciLayout.CustomizationFormText = "Layout"
        Me.lciLayout.Location = New System.Drawing.Point(0, 0)
        Me.lciLayout.Name = "lciLayout"
        Me.lciLayout.Size = New System.Drawing.Size(994, 487)
        Me.lciLayout.Text = "Layout"
        Me.lciLayout.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciLayout.TextSize = New System.Drawing.Size(441, 13)
        '
        'abaProdutos
        '
        Me.abaProdutos.CustomizationFormText = "Produtos"
        Me.abaProdutos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.abaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.abaProdutos.Name = "abaProdutos"
        Me.abaProdutos.Size = New System.Drawing.Size(994, 487)
        Me.abaProdutos.Text = "Produtos"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.grdControlProdutos
        Me.LayoutControlItem24.CustomizationFormText = "Produtos"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem24.Text = "Produtos"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(441, 13)
        '
        'abaHistoricoPcs
        '
        Me.abaHistoricoPcs.CustomizationFormText = "Histórico Pcs"
        Me.abaHistoricoPcs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.abaHistoricoPcs.Location = New System.Drawing.Point(0, 0)
        Me.abaHistoricoPcs.Name = "abaHistoricoPcs"
        Me.abaHistoricoPcs.Size = New System.Drawing.Size(994, 487)
        Me.abaHistoricoPcs.Text = "Histórico Pcs"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.grdControlPcs
        Me.LayoutControlItem25.CustomizationFormText = "Listagem de Pcs"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(994, 487)
        Me.LayoutControlItem25.Text = "Listagem de Pcs"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(441, 13)
        '
        'abaAgendamento
        '
        Me.abaAgendamento.CustomizationFormText = "Agendamento"
        Me.abaAgendamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem34, Me.LayoutControlItem33, Me.LayoutControlItem30, Me.LayoutControlItem31})
        Me.abaAgendamento.Location = New System.Drawing.Point(0, 0)
        Me.abaAgendamento.Name = "abaAgendamento"
        Me.abaAgendamento.Size = New System.Drawing.Size(994, 487)
        Me.abaAgendamento.Text = "Agendamento"
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.dtpPrevisao
        Me.LayoutControlItem28.CustomizationFormText = "Data Previsão"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Data Previsão"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtHoraPrevisao
        Me.LayoutControlItem29.CustomizationFormText = "Hora Previsão"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(114, 0)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(94, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Hora Previsão"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.dataAgenda
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(507, 40)
        Me.LayoutControlItem34.MinSize = New System.Drawing.Size(1, 24)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(487, 447)
        Me.LayoutControlItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.grdControlAgenda
        Me.LayoutControlItem33.CustomizationFormText = "Agenda"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(354, 40)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(507, 447)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.Text = "Agenda(F6-Altera dados (Obs: Selecione a Data e Tecle TAB) / F9-Imprime Os)"
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtCodigoTecnico
        Me.LayoutControlItem30.CustomizationFormText = "Código Técnico(F2)"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(208, 0)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(124, 40)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Código Técnico(F2)"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(441, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.lblNomeTecnico
        Me.LayoutControlItem31.CustomizationFormText = "Nome Ténico"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(332, 0)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(662, 40)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.Text = "Nome Ténico"
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(441, 13)
        '
        'tmrCalculaTempoAtendimento
        '
        Me.tmrCalculaTempoAtendimento.Interval = 1000
        '
        'tmrProximoTecnico
        '
        Me.tmrProximoTecnico.Interval = 5000
        '
        'tmrAvisoTecnico
        '
        Me.tmrAvisoTecnico.Interval = 1000
        '
        'frm_suporte_atendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 662)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_suporte_atendimento"
        Me.ShowInTaskbar = False
        Me.Text = "Atendimento"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtLembrete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatusTecnico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSubModulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolucao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlPcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewPcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoTecnico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stCalendario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraPrevisao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPrevisao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPrevisao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolucaoHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcorrenciaHistorico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSenhaMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciProximoTecnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaPendente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaHistoricoAtendimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaHistoricoPcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaAgendamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
