Partial Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_financeiro_credito_mensal))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnGravaLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarManutencao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNovoLancamento = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirListagem = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnviarEmail = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVincularCobranca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesvincularCobranca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTransferenciaRevenda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.btnAtivarCobranca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDesativarCobranca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarValorManutencao = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFinanceiro = New DevExpress.XtraBars.BarSubItem()
        Me.btnBanco = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlteraPlanoConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarDataCobranca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDescontoProgramado = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlterarDataGeracao = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.grupoLimpa = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoGravarLancamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoImprimir = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoGeracao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoEmail = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgOperacaoVinculo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgTransferenciaRevenda = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgAtivarDesativarCobranca = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgAlterarValorManutencao = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgFinanceiro = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoVoltar = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.chkDesativa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCobrar = New DevExpress.XtraEditors.CheckEdit()
        Me.dtDataRenovacao = New DevExpress.XtraEditors.DateEdit()
        Me.dtDataContrato = New DevExpress.XtraEditors.DateEdit()
        Me.cboContrato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnFiltrarStatus = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbFiltrar = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblIdBanco = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodigoConsultor = New DevExpress.XtraEditors.LabelControl()
        Me.dtInicioCobranca = New DevExpress.XtraEditors.DateEdit()
        Me.btnGravaLancamentoForm = New DevExpress.XtraEditors.SimpleButton()
        Me.lblEspecie = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPlano2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFormaPagamento = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtValor = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlClientes = New DevExpress.XtraGrid.GridControl()
        Me.grdViewClientes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblConsultor = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoCliente = New DevExpress.XtraEditors.TextEdit()
        Me.cboDia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtConfigEspecie = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigFormaRecebimento = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigPlano4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigPlano3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigPlano2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfigPlano1 = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlTags = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTags = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnEnviaTeste = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSalvaEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.chkRequerAutenticacao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPorta = New DevExpress.XtraEditors.TextEdit()
        Me.txtSmtp = New DevExpress.XtraEditors.TextEdit()
        Me.txtSenha = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorpoMensagemAviso = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAssuntoEmailAviso = New DevExpress.XtraEditors.TextEdit()
        Me.txtCorpoMensagem = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAssuntoEmail = New DevExpress.XtraEditors.TextEdit()
        Me.btnAtualizaOcorrencias = New DevExpress.XtraEditors.SimpleButton()
        Me.cboOpcaoOcorrencia = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlOcorrencias = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOcorrencias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtMensagem = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAssunto = New DevExpress.XtraEditors.TextEdit()
        Me.cboModeloEtiqueta = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.grdControlGeradas = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGeradas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkProximoMes = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDiaFinal = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiaInicial = New DevExpress.XtraEditors.TextEdit()
        Me.lcBaseVinculacaoFinanceira = New DevExpress.XtraLayout.LayoutControl()
        Me.lblTotalVinculacao = New DevExpress.XtraEditors.LabelControl()
        Me.lblQtdFiliais = New DevExpress.XtraEditors.LabelControl()
        Me.lblNomeLojaPrincipal = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlCobrancaVinculada = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCobrancaVinculada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlCobrancaNaoVinculada = New DevExpress.XtraGrid.GridControl()
        Me.grdViewCobrancaNaoVinculada = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lcgBaseVinculacaoFinanceira = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGrdEmpresaPrincipal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciGrdVinculadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciLblNomeLoja = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblValorTotalVinculacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLblQtdLojasVinculadas = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.tabGeral = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.abaEmail = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciGrdTags = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPlano1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciPlano4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciTxtEspecie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tcEmail = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabAviso = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabFaturamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciTxtCorpoMensagem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTxtAssuntoEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciCodigoCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciFantasia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRazao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciContrato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataContrato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataRenovacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCobrarManutencao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDesativar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCmbStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciBtnFiltrarStatus = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabVinculacaoFinanceira = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.abaGeracao = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciOpcaoOcorrencias = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.chkDesativa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCobrar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataRenovacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataRenovacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataContrato.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDataContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFiltrar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicioCobranca.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicioCobranca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigEspecie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigFormaRecebimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigPlano4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigPlano3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigPlano2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfigPlano1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRequerAutenticacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorpoMensagemAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssuntoEmailAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorpoMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssuntoEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcaoOcorrencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOcorrencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOcorrencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAssunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewGeradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProximoMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiaFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiaInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcBaseVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcBaseVinculacaoFinanceira.SuspendLayout()
        CType(Me.grdControlCobrancaVinculada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCobrancaVinculada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlCobrancaNaoVinculada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewCobrancaNaoVinculada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgBaseVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdEmpresaPrincipal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblNomeLoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblValorTotalVinculacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLblQtdLojasVinculadas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGrdTags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPlano4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtEspecie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tcEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabFaturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtCorpoMensagem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTxtAssuntoEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataContrato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataRenovacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCobrarManutencao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDesativar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCmbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciBtnFiltrarStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abaGeracao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpcaoOcorrencias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnGravaLancamento, Me.btnGerarManutencao, Me.btnNovoLancamento, Me.btnImprimirListagem, Me.btnEnviarEmail, Me.btnVoltar, Me.btnVincularCobranca, Me.btnDesvincularCobranca, Me.btnTransferenciaRevenda, Me.BarSubItem1, Me.btnAtivarCobranca, Me.btnDesativarCobranca, Me.btnAlterarValorManutencao, Me.btnFinanceiro, Me.btnBanco, Me.btnAlteraPlanoConta, Me.btnAlterarDataGeracao, Me.btnAlterarDataCobranca, Me.btnDescontoProgramado})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 21
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1283, 114)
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
        'btnGravaLancamento
        '
        Me.btnGravaLancamento.Caption = "Gravar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento(F5)"
        Me.btnGravaLancamento.Id = 2
        Me.btnGravaLancamento.ImageOptions.Image = CType(resources.GetObject("btnGravaLancamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravaLancamento.ImageOptions.LargeImage = CType(resources.GetObject("btnGravaLancamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGravaLancamento.Name = "btnGravaLancamento"
        '
        'btnGerarManutencao
        '
        Me.btnGerarManutencao.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contas"
        Me.btnGerarManutencao.Id = 3
        Me.btnGerarManutencao.ImageOptions.Image = CType(resources.GetObject("btnGerarManutencao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGerarManutencao.ImageOptions.LargeImage = CType(resources.GetObject("btnGerarManutencao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGerarManutencao.Name = "btnGerarManutencao"
        '
        'btnNovoLancamento
        '
        Me.btnNovoLancamento.Caption = "Novo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lançamento(F3)"
        Me.btnNovoLancamento.Id = 4
        Me.btnNovoLancamento.ImageOptions.Image = CType(resources.GetObject("btnNovoLancamento.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNovoLancamento.ImageOptions.LargeImage = CType(resources.GetObject("btnNovoLancamento.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNovoLancamento.Name = "btnNovoLancamento"
        '
        'btnImprimirListagem
        '
        Me.btnImprimirListagem.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Listagem"
        Me.btnImprimirListagem.Id = 5
        Me.btnImprimirListagem.ImageOptions.Image = CType(resources.GetObject("btnImprimirListagem.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImprimirListagem.ImageOptions.LargeImage = CType(resources.GetObject("btnImprimirListagem.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImprimirListagem.Name = "btnImprimirListagem"
        '
        'btnEnviarEmail
        '
        Me.btnEnviarEmail.Caption = "Enviar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Por Email"
        Me.btnEnviarEmail.Id = 6
        Me.btnEnviarEmail.ImageOptions.Image = CType(resources.GetObject("btnEnviarEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnviarEmail.ImageOptions.LargeImage = CType(resources.GetObject("btnEnviarEmail.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEnviarEmail.Name = "btnEnviarEmail"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Id = 7
        Me.btnVoltar.ImageOptions.Image = CType(resources.GetObject("btnVoltar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVoltar.ImageOptions.LargeImage = CType(resources.GetObject("btnVoltar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'btnVincularCobranca
        '
        Me.btnVincularCobranca.Caption = "Vinclular"
        Me.btnVincularCobranca.Id = 8
        Me.btnVincularCobranca.ImageOptions.Image = CType(resources.GetObject("btnVincularCobranca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnVincularCobranca.ImageOptions.LargeImage = CType(resources.GetObject("btnVincularCobranca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnVincularCobranca.Name = "btnVincularCobranca"
        '
        'btnDesvincularCobranca
        '
        Me.btnDesvincularCobranca.Caption = "Desvincular"
        Me.btnDesvincularCobranca.Id = 9
        Me.btnDesvincularCobranca.ImageOptions.Image = CType(resources.GetObject("btnDesvincularCobranca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesvincularCobranca.ImageOptions.LargeImage = CType(resources.GetObject("btnDesvincularCobranca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDesvincularCobranca.Name = "btnDesvincularCobranca"
        '
        'btnTransferenciaRevenda
        '
        Me.btnTransferenciaRevenda.Caption = "Transferência de Revenda"
        Me.btnTransferenciaRevenda.Enabled = False
        Me.btnTransferenciaRevenda.Id = 10
        Me.btnTransferenciaRevenda.ImageOptions.Image = CType(resources.GetObject("btnTransferenciaRevenda.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTransferenciaRevenda.ImageOptions.LargeImage = CType(resources.GetObject("btnTransferenciaRevenda.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTransferenciaRevenda.Name = "btnTransferenciaRevenda"
        ToolTipTitleItem1.Text = "Transferência de Revenda"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Você pode transferir o cliente de revenda para gerar uma cobrança individual ou i" & _
    "ncluí-lo na cobrança vinculada de outra revenda."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnTransferenciaRevenda.SuperTip = SuperToolTip1
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Ativar / Desativar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cobrança"
        Me.BarSubItem1.Id = 11
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAtivarCobranca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDesativarCobranca)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'btnAtivarCobranca
        '
        Me.btnAtivarCobranca.Caption = "Ativar"
        Me.btnAtivarCobranca.Id = 12
        Me.btnAtivarCobranca.ImageOptions.Image = CType(resources.GetObject("btnAtivarCobranca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtivarCobranca.ImageOptions.LargeImage = CType(resources.GetObject("btnAtivarCobranca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAtivarCobranca.Name = "btnAtivarCobranca"
        '
        'btnDesativarCobranca
        '
        Me.btnDesativarCobranca.Caption = "Desativar"
        Me.btnDesativarCobranca.Id = 13
        Me.btnDesativarCobranca.ImageOptions.Image = CType(resources.GetObject("btnDesativarCobranca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDesativarCobranca.ImageOptions.LargeImage = CType(resources.GetObject("btnDesativarCobranca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDesativarCobranca.Name = "btnDesativarCobranca"
        '
        'btnAlterarValorManutencao
        '
        Me.btnAlterarValorManutencao.Caption = "Alterar Valor da" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Manutenção"
        Me.btnAlterarValorManutencao.Id = 14
        Me.btnAlterarValorManutencao.ImageOptions.Image = CType(resources.GetObject("btnAlterarValorManutencao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterarValorManutencao.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterarValorManutencao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterarValorManutencao.Name = "btnAlterarValorManutencao"
        '
        'btnFinanceiro
        '
        Me.btnFinanceiro.Caption = "Financeiro"
        Me.btnFinanceiro.Id = 15
        Me.btnFinanceiro.ImageOptions.Image = CType(resources.GetObject("btnFinanceiro.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFinanceiro.ImageOptions.LargeImage = CType(resources.GetObject("btnFinanceiro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFinanceiro.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnBanco), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlteraPlanoConta), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlterarDataCobranca), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDescontoProgramado)})
        Me.btnFinanceiro.Name = "btnFinanceiro"
        '
        'btnBanco
        '
        Me.btnBanco.Caption = "Forma Recebimento"
        Me.btnBanco.Id = 16
        Me.btnBanco.ImageOptions.Image = CType(resources.GetObject("btnBanco.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBanco.ImageOptions.LargeImage = CType(resources.GetObject("btnBanco.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBanco.Name = "btnBanco"
        '
        'btnAlteraPlanoConta
        '
        Me.btnAlteraPlanoConta.Caption = "Plano de Conta"
        Me.btnAlteraPlanoConta.Id = 17
        Me.btnAlteraPlanoConta.ImageOptions.Image = CType(resources.GetObject("btnAlteraPlanoConta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlteraPlanoConta.ImageOptions.LargeImage = CType(resources.GetObject("btnAlteraPlanoConta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlteraPlanoConta.Name = "btnAlteraPlanoConta"
        '
        'btnAlterarDataCobranca
        '
        Me.btnAlterarDataCobranca.Caption = "Alterar Data Cobrança"
        Me.btnAlterarDataCobranca.Id = 19
        Me.btnAlterarDataCobranca.ImageOptions.Image = CType(resources.GetObject("btnAlterarDataCobranca.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterarDataCobranca.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterarDataCobranca.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterarDataCobranca.Name = "btnAlterarDataCobranca"
        '
        'btnDescontoProgramado
        '
        Me.btnDescontoProgramado.Caption = "Desconto Programado"
        Me.btnDescontoProgramado.Id = 20
        Me.btnDescontoProgramado.ImageOptions.Image = CType(resources.GetObject("btnDescontoProgramado.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDescontoProgramado.ImageOptions.LargeImage = CType(resources.GetObject("btnDescontoProgramado.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDescontoProgramado.Name = "btnDescontoProgramado"
        '
        'btnAlterarDataGeracao
        '
        Me.btnAlterarDataGeracao.Caption = "Adiar Cobrança"
        Me.btnAlterarDataGeracao.Id = 18
        Me.btnAlterarDataGeracao.ImageOptions.Image = CType(resources.GetObject("btnAlterarDataGeracao.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlterarDataGeracao.ImageOptions.LargeImage = CType(resources.GetObject("btnAlterarDataGeracao.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnAlterarDataGeracao.Name = "btnAlterarDataGeracao"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.grupoLimpa, Me.grupoGravarLancamento, Me.grupoImprimir, Me.grupoGeracao, Me.grupoEmail, Me.rpgOperacaoVinculo, Me.rpgTransferenciaRevenda, Me.rpgAtivarDesativarCobranca, Me.rpgAlterarValorManutencao, Me.rpgFinanceiro, Me.grupoVoltar})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'grupoLimpa
        '
        Me.grupoLimpa.AllowTextClipping = False
        Me.grupoLimpa.ItemLinks.Add(Me.btnNovoLancamento)
        Me.grupoLimpa.Name = "grupoLimpa"
        Me.grupoLimpa.ShowCaptionButton = False
        '
        'grupoGravarLancamento
        '
        Me.grupoGravarLancamento.AllowTextClipping = False
        Me.grupoGravarLancamento.ItemLinks.Add(Me.btnGravaLancamento)
        Me.grupoGravarLancamento.Name = "grupoGravarLancamento"
        Me.grupoGravarLancamento.ShowCaptionButton = False
        '
        'grupoImprimir
        '
        Me.grupoImprimir.AllowTextClipping = False
        Me.grupoImprimir.ItemLinks.Add(Me.btnImprimirListagem)
        Me.grupoImprimir.Name = "grupoImprimir"
        Me.grupoImprimir.ShowCaptionButton = False
        '
        'grupoGeracao
        '
        Me.grupoGeracao.AllowTextClipping = False
        Me.grupoGeracao.ItemLinks.Add(Me.btnGerarManutencao)
        Me.grupoGeracao.Name = "grupoGeracao"
        Me.grupoGeracao.ShowCaptionButton = False
        '
        'grupoEmail
        '
        Me.grupoEmail.AllowTextClipping = False
        Me.grupoEmail.ItemLinks.Add(Me.btnEnviarEmail)
        Me.grupoEmail.Name = "grupoEmail"
        Me.grupoEmail.ShowCaptionButton = False
        '
        'rpgOperacaoVinculo
        '
        Me.rpgOperacaoVinculo.AllowTextClipping = False
        Me.rpgOperacaoVinculo.ItemLinks.Add(Me.btnVincularCobranca)
        Me.rpgOperacaoVinculo.ItemLinks.Add(Me.btnDesvincularCobranca)
        Me.rpgOperacaoVinculo.Name = "rpgOperacaoVinculo"
        Me.rpgOperacaoVinculo.ShowCaptionButton = False
        Me.rpgOperacaoVinculo.Visible = False
        '
        'rpgTransferenciaRevenda
        '
        Me.rpgTransferenciaRevenda.AllowTextClipping = False
        Me.rpgTransferenciaRevenda.ItemLinks.Add(Me.btnTransferenciaRevenda)
        Me.rpgTransferenciaRevenda.Name = "rpgTransferenciaRevenda"
        Me.rpgTransferenciaRevenda.ShowCaptionButton = False
        Me.rpgTransferenciaRevenda.Visible = False
        '
        'rpgAtivarDesativarCobranca
        '
        Me.rpgAtivarDesativarCobranca.AllowTextClipping = False
        Me.rpgAtivarDesativarCobranca.ItemLinks.Add(Me.BarSubItem1, True)
        Me.rpgAtivarDesativarCobranca.Name = "rpgAtivarDesativarCobranca"
        Me.rpgAtivarDesativarCobranca.ShowCaptionButton = False
        '
        'rpgAlterarValorManutencao
        '
        Me.rpgAlterarValorManutencao.AllowTextClipping = False
        Me.rpgAlterarValorManutencao.Enabled = False
        Me.rpgAlterarValorManutencao.ItemLinks.Add(Me.btnAlterarValorManutencao)
        Me.rpgAlterarValorManutencao.Name = "rpgAlterarValorManutencao"
        Me.rpgAlterarValorManutencao.ShowCaptionButton = False
        '
        'rpgFinanceiro
        '
        Me.rpgFinanceiro.AllowTextClipping = False
        Me.rpgFinanceiro.ItemLinks.Add(Me.btnFinanceiro)
        Me.rpgFinanceiro.Name = "rpgFinanceiro"
        Me.rpgFinanceiro.ShowCaptionButton = False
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
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 704)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1283, 25)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.AllowCustomization = False
        Me.LayoutControl1.Controls.Add(Me.txtConfigEspecie)
        Me.LayoutControl1.Controls.Add(Me.txtConfigFormaRecebimento)
        Me.LayoutControl1.Controls.Add(Me.txtConfigPlano4)
        Me.LayoutControl1.Controls.Add(Me.txtConfigPlano3)
        Me.LayoutControl1.Controls.Add(Me.txtConfigPlano2)
        Me.LayoutControl1.Controls.Add(Me.txtConfigPlano1)
        Me.LayoutControl1.Controls.Add(Me.grdControlTags)
        Me.LayoutControl1.Controls.Add(Me.btnEnviaTeste)
        Me.LayoutControl1.Controls.Add(Me.btnSalvaEmail)
        Me.LayoutControl1.Controls.Add(Me.chkRequerAutenticacao)
        Me.LayoutControl1.Controls.Add(Me.txtPorta)
        Me.LayoutControl1.Controls.Add(Me.txtSmtp)
        Me.LayoutControl1.Controls.Add(Me.txtSenha)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.txtCorpoMensagemAviso)
        Me.LayoutControl1.Controls.Add(Me.txtAssuntoEmailAviso)
        Me.LayoutControl1.Controls.Add(Me.chkDesativa)
        Me.LayoutControl1.Controls.Add(Me.chkCobrar)
        Me.LayoutControl1.Controls.Add(Me.dtDataRenovacao)
        Me.LayoutControl1.Controls.Add(Me.dtDataContrato)
        Me.LayoutControl1.Controls.Add(Me.cboContrato)
        Me.LayoutControl1.Controls.Add(Me.btnFiltrarStatus)
        Me.LayoutControl1.Controls.Add(Me.cmbFiltrar)
        Me.LayoutControl1.Controls.Add(Me.lblBanco)
        Me.LayoutControl1.Controls.Add(Me.lblIdBanco)
        Me.LayoutControl1.Controls.Add(Me.lblCodigoConsultor)
        Me.LayoutControl1.Controls.Add(Me.dtInicioCobranca)
        Me.LayoutControl1.Controls.Add(Me.btnGravaLancamentoForm)
        Me.LayoutControl1.Controls.Add(Me.lblEspecie)
        Me.LayoutControl1.Controls.Add(Me.lblPlano4)
        Me.LayoutControl1.Controls.Add(Me.lblPlano3)
        Me.LayoutControl1.Controls.Add(Me.lblPlano2)
        Me.LayoutControl1.Controls.Add(Me.txtFormaPagamento)
        Me.LayoutControl1.Controls.Add(Me.txtPlano1)
        Me.LayoutControl1.Controls.Add(Me.txtValor)
        Me.LayoutControl1.Controls.Add(Me.grdControlClientes)
        Me.LayoutControl1.Controls.Add(Me.lblConsultor)
        Me.LayoutControl1.Controls.Add(Me.lblRazao)
        Me.LayoutControl1.Controls.Add(Me.lblFantasia)
        Me.LayoutControl1.Controls.Add(Me.txtCodigoCliente)
        Me.LayoutControl1.Controls.Add(Me.cboDia)
        Me.LayoutControl1.Controls.Add(Me.txtCorpoMensagem)
        Me.LayoutControl1.Controls.Add(Me.txtAssuntoEmail)
        Me.LayoutControl1.Controls.Add(Me.btnAtualizaOcorrencias)
        Me.LayoutControl1.Controls.Add(Me.cboOpcaoOcorrencia)
        Me.LayoutControl1.Controls.Add(Me.grdControlOcorrencias)
        Me.LayoutControl1.Controls.Add(Me.txtMensagem)
        Me.LayoutControl1.Controls.Add(Me.txtAssunto)
        Me.LayoutControl1.Controls.Add(Me.cboModeloEtiqueta)
        Me.LayoutControl1.Controls.Add(Me.grdControlGeradas)
        Me.LayoutControl1.Controls.Add(Me.chkProximoMes)
        Me.LayoutControl1.Controls.Add(Me.txtDiaFinal)
        Me.LayoutControl1.Controls.Add(Me.txtDiaInicial)
        Me.LayoutControl1.Controls.Add(Me.lcBaseVinculacaoFinanceira)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 114)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(297, 432, 709, 350)
        Me.LayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl1.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1283, 590)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'chkDesativa
        '
        Me.chkDesativa.Location = New System.Drawing.Point(631, 156)
        Me.chkDesativa.MenuManager = Me.RibbonControl1
        Me.chkDesativa.Name = "chkDesativa"
        Me.chkDesativa.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesativa.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkDesativa.Properties.Appearance.Options.UseFont = True
        Me.chkDesativa.Properties.Appearance.Options.UseForeColor = True
        Me.chkDesativa.Properties.Caption = "Desativar"
        Me.chkDesativa.Size = New System.Drawing.Size(100, 19)
        Me.chkDesativa.TabIndex = 73
        '
        'chkCobrar
        '
        Me.chkCobrar.Location = New System.Drawing.Point(674, 76)
        Me.chkCobrar.MenuManager = Me.RibbonControl1
        Me.chkCobrar.Name = "chkCobrar"
        Me.chkCobrar.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobrar.Properties.Appearance.ForeColor = System.Drawing.Color.Green
        Me.chkCobrar.Properties.Appearance.Options.UseFont = True
        Me.chkCobrar.Properties.Appearance.Options.UseForeColor = True
        Me.chkCobrar.Properties.Caption = "Cobrar"
        Me.chkCobrar.Size = New System.Drawing.Size(80, 19)
        Me.chkCobrar.TabIndex = 72
        '
        'dtDataRenovacao
        '
        Me.dtDataRenovacao.EditValue = Nothing
        Me.dtDataRenovacao.Location = New System.Drawing.Point(477, 156)
        Me.dtDataRenovacao.MenuManager = Me.RibbonControl1
        Me.dtDataRenovacao.Name = "dtDataRenovacao"
        Me.dtDataRenovacao.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataRenovacao.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataRenovacao.Size = New System.Drawing.Size(150, 20)
        Me.dtDataRenovacao.TabIndex = 71
        '
        'dtDataContrato
        '
        Me.dtDataContrato.EditValue = Nothing
        Me.dtDataContrato.EnterMoveNextControl = True
        Me.dtDataContrato.Location = New System.Drawing.Point(323, 156)
        Me.dtDataContrato.MenuManager = Me.RibbonControl1
        Me.dtDataContrato.Name = "dtDataContrato"
        Me.dtDataContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataContrato.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDataContrato.Size = New System.Drawing.Size(150, 20)
        Me.dtDataContrato.TabIndex = 70
        '
        'cboContrato
        '
        Me.cboContrato.EnterMoveNextControl = True
        Me.cboContrato.Location = New System.Drawing.Point(19, 156)
        Me.cboContrato.MenuManager = Me.RibbonControl1
        Me.cboContrato.Name = "cboContrato"
        Me.cboContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboContrato.Size = New System.Drawing.Size(300, 20)
        Me.cboContrato.TabIndex = 69
        '
        'btnFiltrarStatus
        '
        Me.btnFiltrarStatus.ImageOptions.Image = CType(resources.GetObject("btnFiltrarStatus.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFiltrarStatus.Location = New System.Drawing.Point(278, 192)
        Me.btnFiltrarStatus.Name = "btnFiltrarStatus"
        Me.btnFiltrarStatus.Size = New System.Drawing.Size(40, 36)
        Me.btnFiltrarStatus.TabIndex = 57
        Me.btnFiltrarStatus.ToolTip = "Filtrar"
        '
        'cmbFiltrar
        '
        Me.cmbFiltrar.Location = New System.Drawing.Point(7, 208)
        Me.cmbFiltrar.MenuManager = Me.RibbonControl1
        Me.cmbFiltrar.Name = "cmbFiltrar"
        Me.cmbFiltrar.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbFiltrar.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbFiltrar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFiltrar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbFiltrar.Size = New System.Drawing.Size(267, 20)
        Me.cmbFiltrar.TabIndex = 56
        '
        'lblBanco
        '
        Me.lblBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.Appearance.Options.UseFont = True
        Me.lblBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblBanco.Location = New System.Drawing.Point(1154, 116)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(110, 20)
        Me.lblBanco.TabIndex = 41
        '
        'lblIdBanco
        '
        Me.lblIdBanco.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdBanco.Appearance.Options.UseFont = True
        Me.lblIdBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblIdBanco.Location = New System.Drawing.Point(1100, 116)
        Me.lblIdBanco.Name = "lblIdBanco"
        Me.lblIdBanco.Size = New System.Drawing.Size(50, 20)
        Me.lblIdBanco.TabIndex = 40
        '
        'lblCodigoConsultor
        '
        Me.lblCodigoConsultor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConsultor.Appearance.Options.UseFont = True
        Me.lblCodigoConsultor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblCodigoConsultor.Location = New System.Drawing.Point(872, 76)
        Me.lblCodigoConsultor.Name = "lblCodigoConsultor"
        Me.lblCodigoConsultor.Size = New System.Drawing.Size(100, 20)
        Me.lblCodigoConsultor.TabIndex = 39
        '
        'dtInicioCobranca
        '
        Me.dtInicioCobranca.EditValue = New Date(2017, 8, 29, 16, 20, 31, 815)
        Me.dtInicioCobranca.EnterMoveNextControl = True
        Me.dtInicioCobranca.Location = New System.Drawing.Point(758, 76)
        Me.dtInicioCobranca.MenuManager = Me.RibbonControl1
        Me.dtInicioCobranca.Name = "dtInicioCobranca"
        Me.dtInicioCobranca.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioCobranca.Properties.Appearance.Options.UseFont = True
        Me.dtInicioCobranca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicioCobranca.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicioCobranca.Size = New System.Drawing.Size(110, 20)
        Me.dtInicioCobranca.TabIndex = 1
        '
        'btnGravaLancamentoForm
        '
        Me.btnGravaLancamentoForm.ImageOptions.Image = CType(resources.GetObject("btnGravaLancamentoForm.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGravaLancamentoForm.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnGravaLancamentoForm.Location = New System.Drawing.Point(735, 140)
        Me.btnGravaLancamentoForm.Name = "btnGravaLancamentoForm"
        Me.btnGravaLancamentoForm.Size = New System.Drawing.Size(40, 36)
        Me.btnGravaLancamentoForm.TabIndex = 34
        Me.btnGravaLancamentoForm.Text = "SimpleButton1"
        '
        'lblEspecie
        '
        Me.lblEspecie.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEspecie.Appearance.Options.UseFont = True
        Me.lblEspecie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblEspecie.Location = New System.Drawing.Point(984, 116)
        Me.lblEspecie.Name = "lblEspecie"
        Me.lblEspecie.Size = New System.Drawing.Size(112, 20)
        Me.lblEspecie.TabIndex = 33
        '
        'lblPlano4
        '
        Me.lblPlano4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano4.Appearance.Options.UseFont = True
        Me.lblPlano4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblPlano4.Location = New System.Drawing.Point(522, 116)
        Me.lblPlano4.Name = "lblPlano4"
        Me.lblPlano4.Size = New System.Drawing.Size(314, 20)
        Me.lblPlano4.TabIndex = 32
        '
        'lblPlano3
        '
        Me.lblPlano3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano3.Appearance.Options.UseFont = True
        Me.lblPlano3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblPlano3.Location = New System.Drawing.Point(349, 116)
        Me.lblPlano3.Name = "lblPlano3"
        Me.lblPlano3.Size = New System.Drawing.Size(169, 20)
        Me.lblPlano3.TabIndex = 31
        '
        'lblPlano2
        '
        Me.lblPlano2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano2.Appearance.Options.UseFont = True
        Me.lblPlano2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblPlano2.Location = New System.Drawing.Point(176, 116)
        Me.lblPlano2.Name = "lblPlano2"
        Me.lblPlano2.Size = New System.Drawing.Size(169, 20)
        Me.lblPlano2.TabIndex = 30
        '
        'txtFormaPagamento
        '
        Me.txtFormaPagamento.Location = New System.Drawing.Point(840, 116)
        Me.txtFormaPagamento.MenuManager = Me.RibbonControl1
        Me.txtFormaPagamento.Name = "txtFormaPagamento"
        Me.txtFormaPagamento.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFormaPagamento.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtFormaPagamento.Properties.ReadOnly = True
        Me.txtFormaPagamento.Size = New System.Drawing.Size(140, 20)
        Me.txtFormaPagamento.TabIndex = 5
        '
        'txtPlano1
        '
        Me.txtPlano1.EnterMoveNextControl = True
        Me.txtPlano1.Location = New System.Drawing.Point(19, 116)
        Me.txtPlano1.MenuManager = Me.RibbonControl1
        Me.txtPlano1.Name = "txtPlano1"
        Me.txtPlano1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlano1.Properties.Appearance.Options.UseFont = True
        Me.txtPlano1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPlano1.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPlano1.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtPlano1.Properties.ReadOnly = True
        Me.txtPlano1.Size = New System.Drawing.Size(153, 20)
        Me.txtPlano1.TabIndex = 4
        '
        'txtValor
        '
        Me.txtValor.EnterMoveNextControl = True
        Me.txtValor.Location = New System.Drawing.Point(1164, 76)
        Me.txtValor.MenuManager = Me.RibbonControl1
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Properties.Appearance.Options.UseFont = True
        Me.txtValor.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtValor.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtValor.Size = New System.Drawing.Size(100, 20)
        Me.txtValor.TabIndex = 3
        '
        'grdControlClientes
        '
        Me.grdControlClientes.Location = New System.Drawing.Point(7, 248)
        Me.grdControlClientes.MainView = Me.grdViewClientes
        Me.grdControlClientes.MenuManager = Me.RibbonControl1
        Me.grdControlClientes.Name = "grdControlClientes"
        Me.grdControlClientes.Size = New System.Drawing.Size(1269, 335)
        Me.grdControlClientes.TabIndex = 6
        Me.grdControlClientes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewClientes})
        '
        'grdViewClientes
        '
        Me.grdViewClientes.GridControl = Me.grdControlClientes
        Me.grdViewClientes.Name = "grdViewClientes"
        '
        'lblConsultor
        '
        Me.lblConsultor.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultor.Appearance.Options.UseFont = True
        Me.lblConsultor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblConsultor.Location = New System.Drawing.Point(976, 76)
        Me.lblConsultor.Name = "lblConsultor"
        Me.lblConsultor.Size = New System.Drawing.Size(130, 20)
        Me.lblConsultor.TabIndex = 20
        '
        'lblRazao
        '
        Me.lblRazao.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazao.Appearance.Options.UseFont = True
        Me.lblRazao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblRazao.Location = New System.Drawing.Point(370, 76)
        Me.lblRazao.Name = "lblRazao"
        Me.lblRazao.Size = New System.Drawing.Size(300, 20)
        Me.lblRazao.TabIndex = 18
        '
        'lblFantasia
        '
        Me.lblFantasia.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFantasia.Appearance.Options.UseFont = True
        Me.lblFantasia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblFantasia.Location = New System.Drawing.Point(163, 76)
        Me.lblFantasia.Name = "lblFantasia"
        Me.lblFantasia.Size = New System.Drawing.Size(203, 20)
        Me.lblFantasia.TabIndex = 17
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.EnterMoveNextControl = True
        Me.txtCodigoCliente.Location = New System.Drawing.Point(19, 76)
        Me.txtCodigoCliente.MenuManager = Me.RibbonControl1
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCliente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCodigoCliente.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(140, 20)
        Me.txtCodigoCliente.TabIndex = 0
        '
        'cboDia
        '
        Me.cboDia.EnterMoveNextControl = True
        Me.cboDia.Location = New System.Drawing.Point(1110, 76)
        Me.cboDia.MenuManager = Me.RibbonControl1
        Me.cboDia.Name = "cboDia"
        Me.cboDia.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDia.Properties.Appearance.Options.UseFont = True
        Me.cboDia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboDia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboDia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDia.Size = New System.Drawing.Size(50, 20)
        Me.cboDia.TabIndex = 2
        '
        'txtConfigEspecie
        '
        Me.txtConfigEspecie.Enabled = False
        Me.txtConfigEspecie.Location = New System.Drawing.Point(254, 503)
        Me.txtConfigEspecie.MenuManager = Me.RibbonControl1
        Me.txtConfigEspecie.Name = "txtConfigEspecie"
        Me.txtConfigEspecie.Size = New System.Drawing.Size(100, 20)
        Me.txtConfigEspecie.TabIndex = 66
        '
        'txtConfigFormaRecebimento
        '
        Me.txtConfigFormaRecebimento.Location = New System.Drawing.Point(31, 503)
        Me.txtConfigFormaRecebimento.MenuManager = Me.RibbonControl1
        Me.txtConfigFormaRecebimento.Name = "txtConfigFormaRecebimento"
        Me.txtConfigFormaRecebimento.Properties.ReadOnly = True
        Me.txtConfigFormaRecebimento.Size = New System.Drawing.Size(219, 20)
        Me.txtConfigFormaRecebimento.TabIndex = 65
        '
        'txtConfigPlano4
        '
        Me.txtConfigPlano4.Enabled = False
        Me.txtConfigPlano4.Location = New System.Drawing.Point(705, 420)
        Me.txtConfigPlano4.MenuManager = Me.RibbonControl1
        Me.txtConfigPlano4.Name = "txtConfigPlano4"
        Me.txtConfigPlano4.Size = New System.Drawing.Size(219, 20)
        Me.txtConfigPlano4.TabIndex = 64
        '
        'txtConfigPlano3
        '
        Me.txtConfigPlano3.Enabled = False
        Me.txtConfigPlano3.Location = New System.Drawing.Point(480, 420)
        Me.txtConfigPlano3.MenuManager = Me.RibbonControl1
        Me.txtConfigPlano3.Name = "txtConfigPlano3"
        Me.txtConfigPlano3.Size = New System.Drawing.Size(221, 20)
        Me.txtConfigPlano3.TabIndex = 63
        '
        'txtConfigPlano2
        '
        Me.txtConfigPlano2.Enabled = False
        Me.txtConfigPlano2.Location = New System.Drawing.Point(256, 420)
        Me.txtConfigPlano2.MenuManager = Me.RibbonControl1
        Me.txtConfigPlano2.Name = "txtConfigPlano2"
        Me.txtConfigPlano2.Size = New System.Drawing.Size(220, 20)
        Me.txtConfigPlano2.TabIndex = 62
        '
        'txtConfigPlano1
        '
        Me.txtConfigPlano1.Location = New System.Drawing.Point(31, 420)
        Me.txtConfigPlano1.MenuManager = Me.RibbonControl1
        Me.txtConfigPlano1.Name = "txtConfigPlano1"
        Me.txtConfigPlano1.Properties.ReadOnly = True
        Me.txtConfigPlano1.Size = New System.Drawing.Size(221, 20)
        Me.txtConfigPlano1.TabIndex = 61
        '
        'grdControlTags
        '
        Me.grdControlTags.Location = New System.Drawing.Point(798, 107)
        Me.grdControlTags.MainView = Me.grdViewTags
        Me.grdControlTags.MenuManager = Me.RibbonControl1
        Me.grdControlTags.Name = "grdControlTags"
        Me.grdControlTags.Size = New System.Drawing.Size(478, 231)
        Me.grdControlTags.TabIndex = 55
        Me.grdControlTags.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTags})
        '
        'grdViewTags
        '
        Me.grdViewTags.GridControl = Me.grdControlTags
        Me.grdViewTags.Name = "grdViewTags"
        '
        'btnEnviaTeste
        '
        Me.btnEnviaTeste.ImageOptions.Image = CType(resources.GetObject("btnEnviaTeste.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnviaTeste.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnEnviaTeste.Location = New System.Drawing.Point(1236, 29)
        Me.btnEnviaTeste.Name = "btnEnviaTeste"
        Me.btnEnviaTeste.Size = New System.Drawing.Size(40, 30)
        ToolTipTitleItem2.Text = "Gw"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Enviar email teste"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnEnviaTeste.SuperTip = SuperToolTip2
        Me.btnEnviaTeste.TabIndex = 51
        Me.btnEnviaTeste.Text = "SimpleButton2"
        '
        'btnSalvaEmail
        '
        Me.btnSalvaEmail.ImageOptions.Image = CType(resources.GetObject("btnSalvaEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSalvaEmail.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter
        Me.btnSalvaEmail.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.btnSalvaEmail.Location = New System.Drawing.Point(1130, 551)
        Me.btnSalvaEmail.Name = "btnSalvaEmail"
        Me.btnSalvaEmail.Size = New System.Drawing.Size(146, 32)
        ToolTipTitleItem3.Text = "Gw"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Salva configuração do email"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnSalvaEmail.SuperTip = SuperToolTip3
        Me.btnSalvaEmail.TabIndex = 50
        Me.btnSalvaEmail.Text = "Salvar Configuração"
        '
        'chkRequerAutenticacao
        '
        Me.chkRequerAutenticacao.EnterMoveNextControl = True
        Me.chkRequerAutenticacao.Location = New System.Drawing.Point(769, 45)
        Me.chkRequerAutenticacao.MenuManager = Me.RibbonControl1
        Me.chkRequerAutenticacao.Name = "chkRequerAutenticacao"
        Me.chkRequerAutenticacao.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRequerAutenticacao.Properties.Appearance.Options.UseFont = True
        Me.chkRequerAutenticacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkRequerAutenticacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkRequerAutenticacao.Properties.Caption = "Requer Autenticação"
        Me.chkRequerAutenticacao.Size = New System.Drawing.Size(463, 19)
        Me.chkRequerAutenticacao.TabIndex = 49
        '
        'txtPorta
        '
        Me.txtPorta.EnterMoveNextControl = True
        Me.txtPorta.Location = New System.Drawing.Point(664, 45)
        Me.txtPorta.MenuManager = Me.RibbonControl1
        Me.txtPorta.Name = "txtPorta"
        Me.txtPorta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorta.Properties.Appearance.Options.UseFont = True
        Me.txtPorta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPorta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPorta.Size = New System.Drawing.Size(101, 20)
        Me.txtPorta.TabIndex = 48
        '
        'txtSmtp
        '
        Me.txtSmtp.EnterMoveNextControl = True
        Me.txtSmtp.Location = New System.Drawing.Point(423, 45)
        Me.txtSmtp.MenuManager = Me.RibbonControl1
        Me.txtSmtp.Name = "txtSmtp"
        Me.txtSmtp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmtp.Properties.Appearance.Options.UseFont = True
        Me.txtSmtp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSmtp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSmtp.Size = New System.Drawing.Size(237, 20)
        Me.txtSmtp.TabIndex = 47
        '
        'txtSenha
        '
        Me.txtSenha.EnterMoveNextControl = True
        Me.txtSenha.Location = New System.Drawing.Point(294, 45)
        Me.txtSenha.MenuManager = Me.RibbonControl1
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenha.Properties.Appearance.Options.UseFont = True
        Me.txtSenha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSenha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtSenha.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(125, 20)
        Me.txtSenha.TabIndex = 46
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(7, 45)
        Me.txtEmail.MenuManager = Me.RibbonControl1
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtEmail.Size = New System.Drawing.Size(283, 20)
        Me.txtEmail.TabIndex = 45
        '
        'txtCorpoMensagemAviso
        '
        Me.txtCorpoMensagemAviso.Location = New System.Drawing.Point(19, 181)
        Me.txtCorpoMensagemAviso.MenuManager = Me.RibbonControl1
        Me.txtCorpoMensagemAviso.Name = "txtCorpoMensagemAviso"
        Me.txtCorpoMensagemAviso.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCorpoMensagemAviso.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCorpoMensagemAviso.Size = New System.Drawing.Size(763, 145)
        Me.txtCorpoMensagemAviso.TabIndex = 68
        '
        'txtAssuntoEmailAviso
        '
        Me.txtAssuntoEmailAviso.Location = New System.Drawing.Point(19, 141)
        Me.txtAssuntoEmailAviso.MenuManager = Me.RibbonControl1
        Me.txtAssuntoEmailAviso.Name = "txtAssuntoEmailAviso"
        Me.txtAssuntoEmailAviso.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssuntoEmailAviso.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssuntoEmailAviso.Size = New System.Drawing.Size(763, 20)
        Me.txtAssuntoEmailAviso.TabIndex = 67
        '
        'txtCorpoMensagem
        '
        Me.txtCorpoMensagem.Location = New System.Drawing.Point(19, 181)
        Me.txtCorpoMensagem.MenuManager = Me.RibbonControl1
        Me.txtCorpoMensagem.Name = "txtCorpoMensagem"
        Me.txtCorpoMensagem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCorpoMensagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCorpoMensagem.Size = New System.Drawing.Size(763, 145)
        Me.txtCorpoMensagem.TabIndex = 54
        '
        'txtAssuntoEmail
        '
        Me.txtAssuntoEmail.Location = New System.Drawing.Point(19, 141)
        Me.txtAssuntoEmail.MenuManager = Me.RibbonControl1
        Me.txtAssuntoEmail.Name = "txtAssuntoEmail"
        Me.txtAssuntoEmail.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssuntoEmail.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssuntoEmail.Size = New System.Drawing.Size(763, 20)
        Me.txtAssuntoEmail.TabIndex = 53
        '
        'btnAtualizaOcorrencias
        '
        Me.btnAtualizaOcorrencias.ImageOptions.Image = CType(resources.GetObject("btnAtualizaOcorrencias.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAtualizaOcorrencias.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnAtualizaOcorrencias.Location = New System.Drawing.Point(216, 29)
        Me.btnAtualizaOcorrencias.Name = "btnAtualizaOcorrencias"
        Me.btnAtualizaOcorrencias.Size = New System.Drawing.Size(1060, 22)
        Me.btnAtualizaOcorrencias.TabIndex = 60
        '
        'cboOpcaoOcorrencia
        '
        Me.cboOpcaoOcorrencia.Location = New System.Drawing.Point(62, 29)
        Me.cboOpcaoOcorrencia.MenuManager = Me.RibbonControl1
        Me.cboOpcaoOcorrencia.Name = "cboOpcaoOcorrencia"
        Me.cboOpcaoOcorrencia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboOpcaoOcorrencia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboOpcaoOcorrencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcaoOcorrencia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboOpcaoOcorrencia.Size = New System.Drawing.Size(150, 20)
        Me.cboOpcaoOcorrencia.TabIndex = 59
        '
        'grdControlOcorrencias
        '
        Me.grdControlOcorrencias.Location = New System.Drawing.Point(7, 55)
        Me.grdControlOcorrencias.MainView = Me.grdViewOcorrencias
        Me.grdControlOcorrencias.MenuManager = Me.RibbonControl1
        Me.grdControlOcorrencias.Name = "grdControlOcorrencias"
        Me.grdControlOcorrencias.Size = New System.Drawing.Size(1269, 528)
        Me.grdControlOcorrencias.TabIndex = 58
        Me.grdControlOcorrencias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOcorrencias})
        '
        'grdViewOcorrencias
        '
        Me.grdViewOcorrencias.GridControl = Me.grdControlOcorrencias
        Me.grdViewOcorrencias.Name = "grdViewOcorrencias"
        '
        'txtMensagem
        '
        Me.txtMensagem.Location = New System.Drawing.Point(7, 125)
        Me.txtMensagem.MenuManager = Me.RibbonControl1
        Me.txtMensagem.Name = "txtMensagem"
        Me.txtMensagem.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagem.Properties.Appearance.Options.UseFont = True
        Me.txtMensagem.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtMensagem.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtMensagem.Size = New System.Drawing.Size(1269, 80)
        Me.txtMensagem.TabIndex = 44
        '
        'txtAssunto
        '
        Me.txtAssunto.Location = New System.Drawing.Point(7, 85)
        Me.txtAssunto.MenuManager = Me.RibbonControl1
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssunto.Properties.Appearance.Options.UseFont = True
        Me.txtAssunto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAssunto.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtAssunto.Size = New System.Drawing.Size(1269, 20)
        Me.txtAssunto.TabIndex = 43
        '
        'cboModeloEtiqueta
        '
        Me.cboModeloEtiqueta.Location = New System.Drawing.Point(259, 45)
        Me.cboModeloEtiqueta.MenuManager = Me.RibbonControl1
        Me.cboModeloEtiqueta.Name = "cboModeloEtiqueta"
        Me.cboModeloEtiqueta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModeloEtiqueta.Properties.Appearance.Options.UseFont = True
        Me.cboModeloEtiqueta.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboModeloEtiqueta.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboModeloEtiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboModeloEtiqueta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboModeloEtiqueta.Size = New System.Drawing.Size(1017, 20)
        Me.cboModeloEtiqueta.TabIndex = 42
        '
        'grdControlGeradas
        '
        Me.grdControlGeradas.Location = New System.Drawing.Point(7, 225)
        Me.grdControlGeradas.MainView = Me.grdViewGeradas
        Me.grdControlGeradas.MenuManager = Me.RibbonControl1
        Me.grdControlGeradas.Name = "grdControlGeradas"
        Me.grdControlGeradas.Size = New System.Drawing.Size(1269, 358)
        Me.grdControlGeradas.TabIndex = 38
        Me.grdControlGeradas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewGeradas})
        '
        'grdViewGeradas
        '
        Me.grdViewGeradas.GridControl = Me.grdControlGeradas
        Me.grdViewGeradas.Name = "grdViewGeradas"
        '
        'chkProximoMes
        '
        Me.chkProximoMes.EnterMoveNextControl = True
        Me.chkProximoMes.Location = New System.Drawing.Point(155, 45)
        Me.chkProximoMes.MenuManager = Me.RibbonControl1
        Me.chkProximoMes.Name = "chkProximoMes"
        Me.chkProximoMes.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProximoMes.Properties.Appearance.Options.UseFont = True
        Me.chkProximoMes.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkProximoMes.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.chkProximoMes.Properties.Caption = "Proximo Mês"
        Me.chkProximoMes.Size = New System.Drawing.Size(100, 19)
        Me.chkProximoMes.TabIndex = 37
        '
        'txtDiaFinal
        '
        Me.txtDiaFinal.EnterMoveNextControl = True
        Me.txtDiaFinal.Location = New System.Drawing.Point(81, 45)
        Me.txtDiaFinal.MenuManager = Me.RibbonControl1
        Me.txtDiaFinal.Name = "txtDiaFinal"
        Me.txtDiaFinal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaFinal.Properties.Appearance.Options.UseFont = True
        Me.txtDiaFinal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiaFinal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiaFinal.Size = New System.Drawing.Size(70, 20)
        Me.txtDiaFinal.TabIndex = 36
        '
        'txtDiaInicial
        '
        Me.txtDiaInicial.EnterMoveNextControl = True
        Me.txtDiaInicial.Location = New System.Drawing.Point(7, 45)
        Me.txtDiaInicial.MenuManager = Me.RibbonControl1
        Me.txtDiaInicial.Name = "txtDiaInicial"
        Me.txtDiaInicial.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaInicial.Properties.Appearance.Options.UseFont = True
        Me.txtDiaInicial.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDiaInicial.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtDiaInicial.Size = New System.Drawing.Size(70, 20)
        Me.txtDiaInicial.TabIndex = 35
        '
        'lcBaseVinculacaoFinanceira
        '
        Me.lcBaseVinculacaoFinanceira.Controls.Add(Me.lblTotalVinculacao)
        Me.lcBaseVinculacaoFinanceira.Controls.Add(Me.lblQtdFiliais)
        Me.lcBaseVinculacaoFinanceira.Controls.Add(Me.lblNomeLojaPrincipal)
        Me.lcBaseVinculacaoFinanceira.Controls.Add(Me.grdControlCobrancaVinculada)
        Me.lcBaseVinculacaoFinanceira.Controls.Add(Me.grdControlCobrancaNaoVinculada)
        Me.lcBaseVinculacaoFinanceira.Location = New System.Drawing.Point(7, 29)
        Me.lcBaseVinculacaoFinanceira.Name = "lcBaseVinculacaoFinanceira"
        Me.lcBaseVinculacaoFinanceira.Root = Me.lcgBaseVinculacaoFinanceira
        Me.lcBaseVinculacaoFinanceira.Size = New System.Drawing.Size(1269, 554)
        Me.lcBaseVinculacaoFinanceira.TabIndex = 52
        Me.lcBaseVinculacaoFinanceira.Text = "LayoutControl2"
        '
        'lblTotalVinculacao
        '
        Me.lblTotalVinculacao.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVinculacao.Appearance.Options.UseFont = True
        Me.lblTotalVinculacao.Location = New System.Drawing.Point(1156, 43)
        Me.lblTotalVinculacao.Name = "lblTotalVinculacao"
        Me.lblTotalVinculacao.Size = New System.Drawing.Size(89, 16)
        Me.lblTotalVinculacao.StyleController = Me.lcBaseVinculacaoFinanceira
        Me.lblTotalVinculacao.TabIndex = 8
        Me.lblTotalVinculacao.Text = "LabelControl2"
        '
        'lblQtdFiliais
        '
        Me.lblQtdFiliais.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdFiliais.Appearance.Options.UseFont = True
        Me.lblQtdFiliais.Location = New System.Drawing.Point(942, 43)
        Me.lblQtdFiliais.Name = "lblQtdFiliais"
        Me.lblQtdFiliais.Size = New System.Drawing.Size(89, 16)
        Me.lblQtdFiliais.StyleController = Me.lcBaseVinculacaoFinanceira
        Me.lblQtdFiliais.TabIndex = 7
        Me.lblQtdFiliais.Text = "LabelControl1"
        '
        'lblNomeLojaPrincipal
        '
        Me.lblNomeLojaPrincipal.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLojaPrincipal.Appearance.Options.UseFont = True
        Me.lblNomeLojaPrincipal.Location = New System.Drawing.Point(24, 43)
        Me.lblNomeLojaPrincipal.Name = "lblNomeLojaPrincipal"
        Me.lblNomeLojaPrincipal.Size = New System.Drawing.Size(707, 16)
        Me.lblNomeLojaPrincipal.StyleController = Me.lcBaseVinculacaoFinanceira
        Me.lblNomeLojaPrincipal.TabIndex = 6
        Me.lblNomeLojaPrincipal.Text = "LabelControl1"
        '
        'grdControlCobrancaVinculada
        '
        Me.grdControlCobrancaVinculada.Location = New System.Drawing.Point(636, 91)
        Me.grdControlCobrancaVinculada.MainView = Me.grdViewCobrancaVinculada
        Me.grdControlCobrancaVinculada.MenuManager = Me.RibbonControl1
        Me.grdControlCobrancaVinculada.Name = "grdControlCobrancaVinculada"
        Me.grdControlCobrancaVinculada.Size = New System.Drawing.Size(621, 451)
        Me.grdControlCobrancaVinculada.TabIndex = 5
        Me.grdControlCobrancaVinculada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCobrancaVinculada})
        '
        'grdViewCobrancaVinculada
        '
        Me.grdViewCobrancaVinculada.GridControl = Me.grdControlCobrancaVinculada
        Me.grdViewCobrancaVinculada.Name = "grdViewCobrancaVinculada"
        '
        'grdControlCobrancaNaoVinculada
        '
        Me.grdControlCobrancaNaoVinculada.Location = New System.Drawing.Point(12, 91)
        Me.grdControlCobrancaNaoVinculada.MainView = Me.grdViewCobrancaNaoVinculada
        Me.grdControlCobrancaNaoVinculada.MenuManager = Me.RibbonControl1
        Me.grdControlCobrancaNaoVinculada.Name = "grdControlCobrancaNaoVinculada"
        Me.grdControlCobrancaNaoVinculada.Size = New System.Drawing.Size(620, 451)
        Me.grdControlCobrancaNaoVinculada.TabIndex = 4
        Me.grdControlCobrancaNaoVinculada.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewCobrancaNaoVinculada})
        '
        'grdViewCobrancaNaoVinculada
        '
        Me.grdViewCobrancaNaoVinculada.GridControl = Me.grdControlCobrancaNaoVinculada
        Me.grdViewCobrancaNaoVinculada.Name = "grdViewCobrancaNaoVinculada"
        '
        'lcgBaseVinculacaoFinanceira
        '
        Me.lcgBaseVinculacaoFinanceira.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgBaseVinculacaoFinanceira.GroupBordersVisible = False
        Me.lcgBaseVinculacaoFinanceira.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGrdEmpresaPrincipal, Me.lciGrdVinculadas, Me.LayoutControlGroup3})
        Me.lcgBaseVinculacaoFinanceira.Name = "lcgBaseVinculacaoFinanceira"
        Me.lcgBaseVinculacaoFinanceira.Size = New System.Drawing.Size(1269, 554)
        Me.lcgBaseVinculacaoFinanceira.TextVisible = False
        '
        'lciGrdEmpresaPrincipal
        '
        Me.lciGrdEmpresaPrincipal.Control = Me.grdControlCobrancaNaoVinculada
        Me.lciGrdEmpresaPrincipal.Location = New System.Drawing.Point(0, 63)
        Me.lciGrdEmpresaPrincipal.Name = "lciGrdEmpresaPrincipal"
        Me.lciGrdEmpresaPrincipal.Size = New System.Drawing.Size(624, 471)
        Me.lciGrdEmpresaPrincipal.Text = "Não Vinculadas"
        Me.lciGrdEmpresaPrincipal.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdEmpresaPrincipal.TextSize = New System.Drawing.Size(72, 13)
        '
        'lciGrdVinculadas
        '
        Me.lciGrdVinculadas.Control = Me.grdControlCobrancaVinculada
        Me.lciGrdVinculadas.Location = New System.Drawing.Point(624, 63)
        Me.lciGrdVinculadas.Name = "lciGrdVinculadas"
        Me.lciGrdVinculadas.Size = New System.Drawing.Size(625, 471)
        Me.lciGrdVinculadas.Text = "Vinculadas"
        Me.lciGrdVinculadas.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdVinculadas.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciLblNomeLoja, Me.lciLblValorTotalVinculacao, Me.lciLblQtdLojasVinculadas, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(1249, 63)
        Me.LayoutControlGroup3.Text = "Resumo"
        '
        'lciLblNomeLoja
        '
        Me.lciLblNomeLoja.Control = Me.lblNomeLojaPrincipal
        Me.lciLblNomeLoja.Location = New System.Drawing.Point(0, 0)
        Me.lciLblNomeLoja.MinSize = New System.Drawing.Size(93, 20)
        Me.lciLblNomeLoja.Name = "lciLblNomeLoja"
        Me.lciLblNomeLoja.Size = New System.Drawing.Size(711, 20)
        Me.lciLblNomeLoja.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblNomeLoja.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblNomeLoja.TextVisible = False
        '
        'lciLblValorTotalVinculacao
        '
        Me.lciLblValorTotalVinculacao.Control = Me.lblTotalVinculacao
        Me.lciLblValorTotalVinculacao.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciLblValorTotalVinculacao.FillControlToClientArea = False
        Me.lciLblValorTotalVinculacao.Location = New System.Drawing.Point(1132, 0)
        Me.lciLblValorTotalVinculacao.Name = "lciLblValorTotalVinculacao"
        Me.lciLblValorTotalVinculacao.Size = New System.Drawing.Size(93, 20)
        Me.lciLblValorTotalVinculacao.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblValorTotalVinculacao.TextVisible = False
        '
        'lciLblQtdLojasVinculadas
        '
        Me.lciLblQtdLojasVinculadas.Control = Me.lblQtdFiliais
        Me.lciLblQtdLojasVinculadas.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.lciLblQtdLojasVinculadas.FillControlToClientArea = False
        Me.lciLblQtdLojasVinculadas.Location = New System.Drawing.Point(711, 0)
        Me.lciLblQtdLojasVinculadas.MaxSize = New System.Drawing.Size(300, 20)
        Me.lciLblQtdLojasVinculadas.MinSize = New System.Drawing.Size(300, 20)
        Me.lciLblQtdLojasVinculadas.Name = "lciLblQtdLojasVinculadas"
        Me.lciLblQtdLojasVinculadas.Size = New System.Drawing.Size(300, 20)
        Me.lciLblQtdLojasVinculadas.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciLblQtdLojasVinculadas.TextSize = New System.Drawing.Size(0, 0)
        Me.lciLblQtdLojasVinculadas.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1011, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(121, 20)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1283, 590)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabGeral
        '
        Me.tabGeral.CustomizationFormText = "TabbedControlGroup1"
        Me.tabGeral.Location = New System.Drawing.Point(0, 0)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.tabGeral.SelectedTabPage = Me.abaLancamento
        Me.tabGeral.SelectedTabPageIndex = 0
        Me.tabGeral.Size = New System.Drawing.Size(1279, 586)
        Me.tabGeral.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.abaLancamento, Me.tabVinculacaoFinanceira, Me.abaGeracao, Me.LayoutControlGroup4, Me.abaEmail})
        '
        'abaEmail
        '
        Me.abaEmail.CustomizationFormText = "Histórico"
        Me.abaEmail.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem32, Me.EmptySpaceItem2, Me.lciGrdTags, Me.EmptySpaceItem5, Me.LayoutControlItem31, Me.LayoutControlGroup7, Me.tcEmail})
        Me.abaEmail.Location = New System.Drawing.Point(0, 0)
        Me.abaEmail.Name = "abaEmail"
        Me.abaEmail.Size = New System.Drawing.Size(1273, 558)
        Me.abaEmail.Text = "Configuração"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtEmail
        Me.LayoutControlItem26.CustomizationFormText = "Email"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(223, 40)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(287, 40)
        Me.LayoutControlItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem26.Text = "Email"
        Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtSenha
        Me.LayoutControlItem27.CustomizationFormText = "Senha"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(287, 0)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(129, 40)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.Text = "Senha"
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtSmtp
        Me.LayoutControlItem28.CustomizationFormText = "Servidor Smtp"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(416, 0)
        Me.LayoutControlItem28.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(241, 40)
        Me.LayoutControlItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem28.Text = "Servidor Smtp"
        Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtPorta
        Me.LayoutControlItem29.CustomizationFormText = "Porta"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(657, 0)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(1, 40)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(105, 40)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.Text = "Porta"
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.chkRequerAutenticacao
        Me.LayoutControlItem30.CustomizationFormText = " "
        Me.LayoutControlItem30.Location = New System.Drawing.Point(762, 0)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(1, 39)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(467, 40)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = " "
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.btnEnviaTeste
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(1229, 0)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(44, 34)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(44, 40)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(1273, 22)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciGrdTags
        '
        Me.lciGrdTags.Control = Me.grdControlTags
        Me.lciGrdTags.Location = New System.Drawing.Point(791, 62)
        Me.lciGrdTags.Name = "lciGrdTags"
        Me.lciGrdTags.Size = New System.Drawing.Size(482, 251)
        Me.lciGrdTags.Text = "(Duplo Click = Insere a Tag no texto)"
        Me.lciGrdTags.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciGrdTags.TextSize = New System.Drawing.Size(219, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 522)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(1123, 36)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.btnSalvaEmail
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(1123, 522)
        Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(150, 36)
        Me.LayoutControlItem31.MinSize = New System.Drawing.Size(150, 36)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(150, 36)
        Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup5, Me.LayoutControlGroup6})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 313)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(1273, 209)
        Me.LayoutControlGroup7.Text = "Dados Padrão"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPlano1, Me.lciPlano2, Me.lciPlano3, Me.lciPlano4, Me.EmptySpaceItem6})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1249, 83)
        Me.LayoutControlGroup5.Text = "Plano de Contas"
        '
        'lciPlano1
        '
        Me.lciPlano1.Control = Me.txtConfigPlano1
        Me.lciPlano1.Location = New System.Drawing.Point(0, 0)
        Me.lciPlano1.Name = "lciPlano1"
        Me.lciPlano1.Size = New System.Drawing.Size(225, 40)
        Me.lciPlano1.Text = "Plano 1 (F2 - Pesquisa)"
        Me.lciPlano1.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano1.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciPlano2
        '
        Me.lciPlano2.Control = Me.txtConfigPlano2
        Me.lciPlano2.Location = New System.Drawing.Point(225, 0)
        Me.lciPlano2.Name = "lciPlano2"
        Me.lciPlano2.Size = New System.Drawing.Size(224, 40)
        Me.lciPlano2.Text = "Plano 2"
        Me.lciPlano2.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano2.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciPlano3
        '
        Me.lciPlano3.Control = Me.txtConfigPlano3
        Me.lciPlano3.Location = New System.Drawing.Point(449, 0)
        Me.lciPlano3.Name = "lciPlano3"
        Me.lciPlano3.Size = New System.Drawing.Size(225, 40)
        Me.lciPlano3.Text = "Plano 3"
        Me.lciPlano3.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano3.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciPlano4
        '
        Me.lciPlano4.Control = Me.txtConfigPlano4
        Me.lciPlano4.Location = New System.Drawing.Point(674, 0)
        Me.lciPlano4.Name = "lciPlano4"
        Me.lciPlano4.Size = New System.Drawing.Size(223, 40)
        Me.lciPlano4.Text = "Plano 4"
        Me.lciPlano4.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciPlano4.TextSize = New System.Drawing.Size(219, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(897, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(328, 40)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36, Me.EmptySpaceItem8, Me.lciTxtEspecie})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 83)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(1249, 83)
        Me.LayoutControlGroup6.Text = "Dados Financeiro"
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtConfigFormaRecebimento
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(223, 40)
        Me.LayoutControlItem36.Text = "Forma Recebimento (F2 - Pesquisa)"
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(219, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(327, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(898, 40)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTxtEspecie
        '
        Me.lciTxtEspecie.Control = Me.txtConfigEspecie
        Me.lciTxtEspecie.Location = New System.Drawing.Point(223, 0)
        Me.lciTxtEspecie.MaxSize = New System.Drawing.Size(104, 40)
        Me.lciTxtEspecie.MinSize = New System.Drawing.Size(104, 40)
        Me.lciTxtEspecie.Name = "lciTxtEspecie"
        Me.lciTxtEspecie.Size = New System.Drawing.Size(104, 40)
        Me.lciTxtEspecie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTxtEspecie.Text = "Especie"
        Me.lciTxtEspecie.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtEspecie.TextSize = New System.Drawing.Size(219, 13)
        '
        'tcEmail
        '
        Me.tcEmail.Location = New System.Drawing.Point(0, 62)
        Me.tcEmail.Name = "tcEmail"
        Me.tcEmail.SelectedTabPage = Me.tabAviso
        Me.tcEmail.SelectedTabPageIndex = 1
        Me.tcEmail.Size = New System.Drawing.Size(791, 251)
        Me.tcEmail.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabFaturamento, Me.tabAviso})
        '
        'tabAviso
        '
        Me.tabAviso.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37, Me.LayoutControlItem38})
        Me.tabAviso.Location = New System.Drawing.Point(0, 0)
        Me.tabAviso.Name = "tabAviso"
        Me.tabAviso.Size = New System.Drawing.Size(767, 205)
        Me.tabAviso.Text = "Email Aviso de Reajuste"
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtAssuntoEmailAviso
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(276, 40)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(767, 40)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.Text = "Assunto (Aceita Tags)"
        Me.LayoutControlItem37.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtCorpoMensagemAviso
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(236, 20)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(767, 165)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.Text = "Corpo da mensagem (Aceita Tags)"
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(219, 13)
        '
        'tabFaturamento
        '
        Me.tabFaturamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciTxtCorpoMensagem, Me.lciTxtAssuntoEmail})
        Me.tabFaturamento.Location = New System.Drawing.Point(0, 0)
        Me.tabFaturamento.Name = "tabFaturamento"
        Me.tabFaturamento.Size = New System.Drawing.Size(767, 205)
        Me.tabFaturamento.Text = "Email Faturamento"
        '
        'lciTxtCorpoMensagem
        '
        Me.lciTxtCorpoMensagem.Control = Me.txtCorpoMensagem
        Me.lciTxtCorpoMensagem.Location = New System.Drawing.Point(0, 40)
        Me.lciTxtCorpoMensagem.Name = "lciTxtCorpoMensagem"
        Me.lciTxtCorpoMensagem.Size = New System.Drawing.Size(767, 165)
        Me.lciTxtCorpoMensagem.Text = "Corpo da mensagem (Aceita Tags)"
        Me.lciTxtCorpoMensagem.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtCorpoMensagem.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciTxtAssuntoEmail
        '
        Me.lciTxtAssuntoEmail.Control = Me.txtAssuntoEmail
        Me.lciTxtAssuntoEmail.Location = New System.Drawing.Point(0, 0)
        Me.lciTxtAssuntoEmail.Name = "lciTxtAssuntoEmail"
        Me.lciTxtAssuntoEmail.Size = New System.Drawing.Size(767, 40)
        Me.lciTxtAssuntoEmail.Text = "Assunto (Aceita Tags)"
        Me.lciTxtAssuntoEmail.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciTxtAssuntoEmail.TextSize = New System.Drawing.Size(219, 13)
        '
        'abaLancamento
        '
        Me.abaLancamento.CustomizationFormText = "Dados Padrões da Conta"
        Me.abaLancamento.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlGroup2, Me.lciCmbStatus, Me.lciBtnFiltrarStatus, Me.EmptySpaceItem3})
        Me.abaLancamento.Location = New System.Drawing.Point(0, 0)
        Me.abaLancamento.Name = "abaLancamento"
        Me.abaLancamento.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.abaLancamento.Size = New System.Drawing.Size(1273, 558)
        Me.abaLancamento.Text = "Pesquisa"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.grdControlClientes
        Me.LayoutControlItem20.CustomizationFormText = "Listagem"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(1273, 355)
        Me.LayoutControlItem20.Text = "(Duplo Click) Carrega dados Vinculação"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciCodigoCliente, Me.lciFantasia, Me.lciRazao, Me.LayoutControlItem10, Me.LayoutControlItem19, Me.LayoutControlItem16, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.lciContrato, Me.lciDataContrato, Me.lciDataRenovacao, Me.LayoutControlItem9, Me.lciCobrarManutencao, Me.lciDesativar})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1273, 163)
        Me.LayoutControlGroup2.Text = "Configuração geração"
        '
        'lciCodigoCliente
        '
        Me.lciCodigoCliente.Control = Me.txtCodigoCliente
        Me.lciCodigoCliente.CustomizationFormText = "Código Cliente (F2)"
        Me.lciCodigoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lciCodigoCliente.MaxSize = New System.Drawing.Size(144, 40)
        Me.lciCodigoCliente.MinSize = New System.Drawing.Size(144, 40)
        Me.lciCodigoCliente.Name = "lciCodigoCliente"
        Me.lciCodigoCliente.Size = New System.Drawing.Size(144, 40)
        Me.lciCodigoCliente.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCodigoCliente.Text = "Código Cliente (F2)"
        Me.lciCodigoCliente.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCodigoCliente.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciFantasia
        '
        Me.lciFantasia.Control = Me.lblFantasia
        Me.lciFantasia.CustomizationFormText = "Fantasia"
        Me.lciFantasia.Location = New System.Drawing.Point(144, 0)
        Me.lciFantasia.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciFantasia.MinSize = New System.Drawing.Size(141, 40)
        Me.lciFantasia.Name = "lciFantasia"
        Me.lciFantasia.Size = New System.Drawing.Size(207, 40)
        Me.lciFantasia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFantasia.Text = "Fantasia"
        Me.lciFantasia.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciFantasia.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciRazao
        '
        Me.lciRazao.Control = Me.lblRazao
        Me.lciRazao.CustomizationFormText = "Razão"
        Me.lciRazao.Location = New System.Drawing.Point(351, 0)
        Me.lciRazao.MaxSize = New System.Drawing.Size(0, 40)
        Me.lciRazao.MinSize = New System.Drawing.Size(1, 40)
        Me.lciRazao.Name = "lciRazao"
        Me.lciRazao.Size = New System.Drawing.Size(304, 40)
        Me.lciRazao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRazao.Text = "Razão"
        Me.lciRazao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciRazao.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dtInicioCobranca
        Me.LayoutControlItem10.CustomizationFormText = "Inicio Cobrança"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(739, 0)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.Text = "Prox. Geração"
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.lblCodigoConsultor
        Me.LayoutControlItem19.CustomizationFormText = "Cód.Consultor"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(853, 0)
        Me.LayoutControlItem19.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem19.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem19.Text = "Cód.Consultor"
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lblConsultor
        Me.LayoutControlItem16.CustomizationFormText = "Nome Consultor"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(957, 0)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(134, 40)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.Text = "Nome Consultor"
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cboDia
        Me.LayoutControlItem1.CustomizationFormText = "Dia"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(1091, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Dia"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtValor
        Me.LayoutControlItem2.CustomizationFormText = "Valor"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(1145, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Valor"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtPlano1
        Me.LayoutControlItem3.CustomizationFormText = "Plano1(F2-Consulta)"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(119, 40)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(157, 40)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.Text = "Plano1(F2-Consulta)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblPlano2
        Me.LayoutControlItem5.CustomizationFormText = "Plano2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(157, 40)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(131, 33)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(173, 40)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Plano2"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.lblPlano3
        Me.LayoutControlItem6.CustomizationFormText = "Plano3"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(330, 40)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(131, 33)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(173, 40)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Plano3"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lblPlano4
        Me.LayoutControlItem7.CustomizationFormText = "Plano4"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(503, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(131, 33)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(318, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Plano4"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtFormaPagamento
        Me.LayoutControlItem4.CustomizationFormText = "Forma Pagamento(F2)"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(821, 40)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(144, 40)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Forma Pagamento(F2)"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lblEspecie
        Me.LayoutControlItem8.CustomizationFormText = "Espécie"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(965, 40)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(116, 40)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "Espécie"
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lblIdBanco
        Me.LayoutControlItem21.CustomizationFormText = "Id Banco"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(1081, 40)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(54, 40)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.Text = "Id Banco"
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lblBanco
        Me.LayoutControlItem22.CustomizationFormText = "Banco"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(1135, 40)
        Me.LayoutControlItem22.MaxSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem22.MinSize = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(114, 40)
        Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem22.Text = "Banco"
        Me.LayoutControlItem22.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciContrato
        '
        Me.lciContrato.Control = Me.cboContrato
        Me.lciContrato.Location = New System.Drawing.Point(0, 80)
        Me.lciContrato.MaxSize = New System.Drawing.Size(304, 40)
        Me.lciContrato.MinSize = New System.Drawing.Size(304, 40)
        Me.lciContrato.Name = "lciContrato"
        Me.lciContrato.Size = New System.Drawing.Size(304, 40)
        Me.lciContrato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciContrato.Text = "Contrato"
        Me.lciContrato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciContrato.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciDataContrato
        '
        Me.lciDataContrato.Control = Me.dtDataContrato
        Me.lciDataContrato.Location = New System.Drawing.Point(304, 80)
        Me.lciDataContrato.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataContrato.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataContrato.Name = "lciDataContrato"
        Me.lciDataContrato.Size = New System.Drawing.Size(154, 40)
        Me.lciDataContrato.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataContrato.Text = "Data Contrato"
        Me.lciDataContrato.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataContrato.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciDataRenovacao
        '
        Me.lciDataRenovacao.Control = Me.dtDataRenovacao
        Me.lciDataRenovacao.Location = New System.Drawing.Point(458, 80)
        Me.lciDataRenovacao.MaxSize = New System.Drawing.Size(154, 0)
        Me.lciDataRenovacao.MinSize = New System.Drawing.Size(154, 24)
        Me.lciDataRenovacao.Name = "lciDataRenovacao"
        Me.lciDataRenovacao.Size = New System.Drawing.Size(154, 40)
        Me.lciDataRenovacao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDataRenovacao.Text = "Renovação"
        Me.lciDataRenovacao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDataRenovacao.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.btnGravaLancamentoForm
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(716, 80)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(44, 44)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(44, 1)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(533, 40)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'lciCobrarManutencao
        '
        Me.lciCobrarManutencao.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciCobrarManutencao.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciCobrarManutencao.Control = Me.chkCobrar
        Me.lciCobrarManutencao.Location = New System.Drawing.Point(655, 0)
        Me.lciCobrarManutencao.MaxSize = New System.Drawing.Size(84, 0)
        Me.lciCobrarManutencao.MinSize = New System.Drawing.Size(84, 23)
        Me.lciCobrarManutencao.Name = "lciCobrarManutencao"
        Me.lciCobrarManutencao.Size = New System.Drawing.Size(84, 40)
        Me.lciCobrarManutencao.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCobrarManutencao.Text = "Manutenção"
        Me.lciCobrarManutencao.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCobrarManutencao.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciDesativar
        '
        Me.lciDesativar.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lciDesativar.AppearanceItemCaption.Options.UseForeColor = True
        Me.lciDesativar.Control = Me.chkDesativa
        Me.lciDesativar.Location = New System.Drawing.Point(612, 80)
        Me.lciDesativar.MaxSize = New System.Drawing.Size(104, 0)
        Me.lciDesativar.MinSize = New System.Drawing.Size(104, 23)
        Me.lciDesativar.Name = "lciDesativar"
        Me.lciDesativar.Size = New System.Drawing.Size(104, 40)
        Me.lciDesativar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDesativar.Text = "Desativa Cliente"
        Me.lciDesativar.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciDesativar.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciCmbStatus
        '
        Me.lciCmbStatus.Control = Me.cmbFiltrar
        Me.lciCmbStatus.Location = New System.Drawing.Point(0, 163)
        Me.lciCmbStatus.MinSize = New System.Drawing.Size(223, 40)
        Me.lciCmbStatus.Name = "lciCmbStatus"
        Me.lciCmbStatus.Size = New System.Drawing.Size(271, 40)
        Me.lciCmbStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCmbStatus.Text = "Filtrar Status"
        Me.lciCmbStatus.TextLocation = DevExpress.Utils.Locations.Top
        Me.lciCmbStatus.TextSize = New System.Drawing.Size(219, 13)
        '
        'lciBtnFiltrarStatus
        '
        Me.lciBtnFiltrarStatus.Control = Me.btnFiltrarStatus
        Me.lciBtnFiltrarStatus.Location = New System.Drawing.Point(271, 163)
        Me.lciBtnFiltrarStatus.MaxSize = New System.Drawing.Size(44, 44)
        Me.lciBtnFiltrarStatus.MinSize = New System.Drawing.Size(34, 34)
        Me.lciBtnFiltrarStatus.Name = "lciBtnFiltrarStatus"
        Me.lciBtnFiltrarStatus.Size = New System.Drawing.Size(44, 40)
        Me.lciBtnFiltrarStatus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciBtnFiltrarStatus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciBtnFiltrarStatus.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(315, 163)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(958, 40)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabVinculacaoFinanceira
        '
        Me.tabVinculacaoFinanceira.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem33})
        Me.tabVinculacaoFinanceira.Location = New System.Drawing.Point(0, 0)
        Me.tabVinculacaoFinanceira.Name = "tabVinculacaoFinanceira"
        Me.tabVinculacaoFinanceira.Size = New System.Drawing.Size(1273, 558)
        Me.tabVinculacaoFinanceira.Text = "Vinculação Financeira"
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.lcBaseVinculacaoFinanceira
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(1273, 558)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'abaGeracao
        '
        Me.abaGeracao.CustomizationFormText = "Histórico"
        Me.abaGeracao.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25})
        Me.abaGeracao.Location = New System.Drawing.Point(0, 0)
        Me.abaGeracao.Name = "abaGeracao"
        Me.abaGeracao.Size = New System.Drawing.Size(1273, 558)
        Me.abaGeracao.Text = "Geração"
        Me.abaGeracao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtDiaInicial
        Me.LayoutControlItem11.CustomizationFormText = "Dia Inicial"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Dia Inicial"
        Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtDiaFinal
        Me.LayoutControlItem12.CustomizationFormText = "Dia Final"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(74, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(74, 40)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.Text = "Dia Final"
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.chkProximoMes
        Me.LayoutControlItem17.CustomizationFormText = " "
        Me.LayoutControlItem17.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = " "
        Me.LayoutControlItem17.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.grdControlGeradas
        Me.LayoutControlItem18.CustomizationFormText = "Listagem de Contas"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(1273, 378)
        Me.LayoutControlItem18.Text = "Listagem de Contas"
        Me.LayoutControlItem18.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.cboModeloEtiqueta
        Me.LayoutControlItem23.CustomizationFormText = "Modelo de Etiquetas"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem23.MaxSize = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem23.MinSize = New System.Drawing.Size(204, 40)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(1021, 40)
        Me.LayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem23.Text = "Modelo de Etiquetas"
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtAssunto
        Me.LayoutControlItem24.CustomizationFormText = "Assunto"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 40)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(191, 40)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(1273, 40)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.Text = "Assunto"
        Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtMensagem
        Me.LayoutControlItem25.CustomizationFormText = "Mensagem"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(0, 100)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(191, 100)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(1273, 100)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.Text = "Mensagem"
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(219, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem34, Me.lciOpcaoOcorrencias, Me.LayoutControlItem35})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(1273, 558)
        Me.LayoutControlGroup4.Text = "Ocorrências"
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.grdControlOcorrencias
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(1273, 532)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'lciOpcaoOcorrencias
        '
        Me.lciOpcaoOcorrencias.Control = Me.cboOpcaoOcorrencia
        Me.lciOpcaoOcorrencias.Location = New System.Drawing.Point(0, 0)
        Me.lciOpcaoOcorrencias.MaxSize = New System.Drawing.Size(209, 24)
        Me.lciOpcaoOcorrencias.MinSize = New System.Drawing.Size(209, 24)
        Me.lciOpcaoOcorrencias.Name = "lciOpcaoOcorrencias"
        Me.lciOpcaoOcorrencias.Size = New System.Drawing.Size(209, 26)
        Me.lciOpcaoOcorrencias.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpcaoOcorrencias.Text = "Opção"
        Me.lciOpcaoOcorrencias.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciOpcaoOcorrencias.TextSize = New System.Drawing.Size(50, 20)
        Me.lciOpcaoOcorrencias.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.btnAtualizaOcorrencias
        Me.LayoutControlItem35.Location = New System.Drawing.Point(209, 0)
        Me.LayoutControlItem35.MaxSize = New System.Drawing.Size(34, 0)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(34, 26)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(1064, 26)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'frm_financeiro_credito_mensal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1283, 729)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_financeiro_credito_mensal"
        Me.ShowInTaskbar = False
        Me.Text = "Contas Recorrentes"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.chkDesativa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCobrar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataRenovacao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataRenovacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataContrato.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDataContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFiltrar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicioCobranca.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicioCobranca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormaPagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigEspecie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigFormaRecebimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigPlano4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigPlano3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigPlano2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfigPlano1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRequerAutenticacao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSmtp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSenha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorpoMensagemAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssuntoEmailAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorpoMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssuntoEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOpcaoOcorrencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlOcorrencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewOcorrencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMensagem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAssunto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboModeloEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewGeradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProximoMes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiaFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiaInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcBaseVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcBaseVinculacaoFinanceira.ResumeLayout(False)
        CType(Me.grdControlCobrancaVinculada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCobrancaVinculada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlCobrancaNaoVinculada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewCobrancaNaoVinculada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgBaseVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdEmpresaPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblNomeLoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblValorTotalVinculacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLblQtdLojasVinculadas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGrdTags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPlano4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtEspecie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tcEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAviso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabFaturamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtCorpoMensagem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTxtAssuntoEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaLancamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCodigoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFantasia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRazao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataContrato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDataRenovacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCobrarManutencao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDesativar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCmbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciBtnFiltrarStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabVinculacaoFinanceira, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abaGeracao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpcaoOcorrencias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
