Partial Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_nfe_emissao))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.btnNovoForm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGerarNota = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroFornecedores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCadastroProdutos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltar = New DevExpress.XtraBars.BarButtonItem()
        Me.lblStatusNumeroNota = New DevExpress.XtraBars.BarStaticItem()
        Me.lblModeloDocumento = New DevExpress.XtraBars.BarStaticItem()
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        Me.btnInserirOrcamento = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.grupoInserirOrcamento = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.aba_Pendente = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutoPendente = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoPendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlNfePendete = New DevExpress.XtraGrid.GridControl()
        Me.grdViewNfePendente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Orcamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlOrcamentosProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentosProdutos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlOrcamentos = New DevExpress.XtraGrid.GridControl()
        Me.grdViewOrcamentos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnProcura = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCriterioProcura = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFinal = New DevExpress.XtraEditors.DateEdit()
        Me.dtpInicial = New DevExpress.XtraEditors.DateEdit()
        Me.cmbOpcaoProcura = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataInicial = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciDataFinal = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciCriterioProcura = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_Transferencia = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdControlProdutoTransferencia = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProdutoTransferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdControlTransferencia = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTransferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.aba_Lancamento = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPesoLiquido = New DevExpress.XtraEditors.TextEdit()
        Me.txtPesoBruto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeracaoVolumes = New DevExpress.XtraEditors.TextEdit()
        Me.txtMarcaVolumes = New DevExpress.XtraEditors.TextEdit()
        Me.txtEspecieVolumes = New DevExpress.XtraEditors.TextEdit()
        Me.txtQtdVolumes = New DevExpress.XtraEditors.TextEdit()
        Me.txtFantasiaTransportadora = New DevExpress.XtraEditors.LabelControl()
        Me.txtRazaoTransportadora = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoTransportadora = New DevExpress.XtraEditors.TextEdit()
        Me.lblOcorrencia = New DevExpress.XtraEditors.LabelControl()
        Me.txtAnoMesReferenciado = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroContador = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroOrdem = New DevExpress.XtraEditors.TextEdit()
        Me.txtpICMSST = New DevExpress.XtraEditors.TextEdit()
        Me.txtpRedBCST = New DevExpress.XtraEditors.TextEdit()
        Me.txtpMVAST = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlReferenciado = New DevExpress.XtraGrid.GridControl()
        Me.grdViewReferenciado = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnGravaReferenciado = New DevExpress.XtraEditors.SimpleButton()
        Me.txtChaveReferenciado = New DevExpress.XtraEditors.TextEdit()
        Me.cmbTipoDocumento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCfop = New DevExpress.XtraEditors.LabelControl()
        Me.cmbGrupoFiscal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkConsumidorFinal = New DevExpress.XtraEditors.CheckEdit()
        Me.lblValorIpi = New DevExpress.XtraEditors.LabelControl()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.btnSalvaProdutoForm = New DevExpress.XtraEditors.SimpleButton()
        Me.txtIdLancamentoFatura = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfFisco = New DevExpress.XtraEditors.MemoEdit()
        Me.txtInfCliente = New DevExpress.XtraEditors.MemoEdit()
        Me.btnFaturamento = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlFatura = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFatura = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpVencimentoDupliacata = New DevExpress.XtraEditors.DateEdit()
        Me.txtValorDuplicata = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroDuplicata = New DevExpress.XtraEditors.TextEdit()
        Me.cmbFrete = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbFinalidade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtpEmissao = New DevExpress.XtraEditors.DateEdit()
        Me.txtValorUnitario = New DevExpress.XtraEditors.TextEdit()
        Me.cmbNatureza = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblNumeroSerie = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroNota = New DevExpress.XtraEditors.LabelControl()
        Me.grdControlProduto = New DevExpress.XtraGrid.GridControl()
        Me.grdViewProduto = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtValorSeguro = New DevExpress.XtraEditors.TextEdit()
        Me.txtValorFrete = New DevExpress.XtraEditors.TextEdit()
        Me.txtObsProduto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroSerie = New DevExpress.XtraEditors.TextEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtAcrescimo = New DevExpress.XtraEditors.TextEdit()
        Me.txtDesconto = New DevExpress.XtraEditors.TextEdit()
        Me.lblSubTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.txtQtd = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescricao = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoProduto = New DevExpress.XtraEditors.TextEdit()
        Me.lblIe = New DevExpress.XtraEditors.LabelControl()
        Me.lblCnpj = New DevExpress.XtraEditors.LabelControl()
        Me.lblRazao = New DevExpress.XtraEditors.LabelControl()
        Me.lblFantasia = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigoDestinatario = New DevExpress.XtraEditors.TextEdit()
        Me.cmbCadastro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblNumeroControle = New DevExpress.XtraEditors.LabelControl()
        Me.lblNumeroOrcamento = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOperacao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipMVAST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipRedBCST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcipICMSST = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.Aba_ProdutoLancamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcyOcorrencia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Faturamento = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Transportadora = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Aba_Informacoes = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grupoReferenciado = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycChaveReferenciado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycTextoNumeroOrcdem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycTextoNumeroOperacao = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lycAnoMesReferenciado = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.aba_Pendente.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.grdControlProdutoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoPendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlNfePendete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewNfePendente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Aba_Orcamento.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.grdControlOrcamentosProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentosProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewOrcamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCriterioProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOpcaoProcura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDataFinal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCriterioProcura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Transferencia.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.grdControlProdutoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProdutoTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTransferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.aba_Lancamento.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtPesoLiquido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPesoBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeracaoVolumes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarcaVolumes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEspecieVolumes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtdVolumes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoTransportadora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnoMesReferenciado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroContador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroOrdem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpICMSST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpRedBCST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpMVAST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlReferenciado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewReferenciado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChaveReferenciado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGrupoFiscal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConsumidorFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdLancamentoFatura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfFisco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimentoDupliacata.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpVencimentoDupliacata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorDuplicata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDuplicata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFinalidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEmissao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorUnitario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNatureza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewProduto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorSeguro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorFrete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObsProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcrescimo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDesconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQtd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoProduto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoDestinatario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCadastro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOperacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipMVAST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipRedBCST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcipICMSST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_ProdutoLancamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcyOcorrencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Faturamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Transportadora, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Aba_Informacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grupoReferenciado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycChaveReferenciado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycTextoNumeroOrcdem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycTextoNumeroOperacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lycAnoMesReferenciado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarStaticItem1, Me.btnNovoForm, Me.btnGerarNota, Me.btnCadastroClientes, Me.btnCadastroFornecedores, Me.btnCadastroProdutos, Me.btnVoltar, Me.lblStatusNumeroNota, Me.lblModeloDocumento, Me.lblEmpresa, Me.btnInserirOrcamento})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 12
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowCategoryInCaption = False
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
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
        'btnNovoForm
        '
        Me.btnNovoForm.Caption = "Nova" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnNovoForm.Glyph = CType(resources.GetObject("btnNovoForm.Glyph"), System.Drawing.Image)
        Me.btnNovoForm.Id = 2
        Me.btnNovoForm.LargeGlyph = CType(resources.GetObject("btnNovoForm.LargeGlyph"), System.Drawing.Image)
        Me.btnNovoForm.Name = "btnNovoForm"
        '
        'btnGerarNota
        '
        Me.btnGerarNota.Caption = "Gerar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nota(F5)"
        Me.btnGerarNota.Glyph = CType(resources.GetObject("btnGerarNota.Glyph"), System.Drawing.Image)
        Me.btnGerarNota.Id = 3
        Me.btnGerarNota.LargeGlyph = CType(resources.GetObject("btnGerarNota.LargeGlyph"), System.Drawing.Image)
        Me.btnGerarNota.Name = "btnGerarNota"
        '
        'btnCadastroClientes
        '
        Me.btnCadastroClientes.Caption = "Cadastro de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clientes"
        Me.btnCadastroClientes.Glyph = CType(resources.GetObject("btnCadastroClientes.Glyph"), System.Drawing.Image)
        Me.btnCadastroClientes.Id = 4
        Me.btnCadastroClientes.LargeGlyph = CType(resources.GetObject("btnCadastroClientes.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroClientes.Name = "btnCadastroClientes"
        '
        'btnCadastroFornecedores
        '
        Me.btnCadastroFornecedores.Caption = "Cadastro de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fornecedores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCadastroFornecedores.Id = 5
        Me.btnCadastroFornecedores.LargeGlyph = My.Resources.Resources.organize
        Me.btnCadastroFornecedores.Name = "btnCadastroFornecedores"
        '
        'btnCadastroProdutos
        '
        Me.btnCadastroProdutos.Caption = "Cadastro de" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos"
        Me.btnCadastroProdutos.Glyph = CType(resources.GetObject("btnCadastroProdutos.Glyph"), System.Drawing.Image)
        Me.btnCadastroProdutos.Id = 6
        Me.btnCadastroProdutos.LargeGlyph = CType(resources.GetObject("btnCadastroProdutos.LargeGlyph"), System.Drawing.Image)
        Me.btnCadastroProdutos.Name = "btnCadastroProdutos"
        '
        'btnVoltar
        '
        Me.btnVoltar.Caption = "Voltar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esc)"
        Me.btnVoltar.Glyph = CType(resources.GetObject("btnVoltar.Glyph"), System.Drawing.Image)
        Me.btnVoltar.Id = 7
        Me.btnVoltar.LargeGlyph = CType(resources.GetObject("btnVoltar.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltar.Name = "btnVoltar"
        '
        'lblStatusNumeroNota
        '
        Me.lblStatusNumeroNota.Glyph = CType(resources.GetObject("lblStatusNumeroNota.Glyph"), System.Drawing.Image)
        Me.lblStatusNumeroNota.Id = 8
        Me.lblStatusNumeroNota.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusNumeroNota.ItemAppearance.Normal.Options.UseFont = True
        Me.lblStatusNumeroNota.LargeGlyph = CType(resources.GetObject("lblStatusNumeroNota.LargeGlyph"), System.Drawing.Image)
        Me.lblStatusNumeroNota.Name = "lblStatusNumeroNota"
        Me.lblStatusNumeroNota.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblModeloDocumento
        '
        Me.lblModeloDocumento.Glyph = CType(resources.GetObject("lblModeloDocumento.Glyph"), System.Drawing.Image)
        Me.lblModeloDocumento.Id = 9
        Me.lblModeloDocumento.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeloDocumento.ItemAppearance.Normal.Options.UseFont = True
        Me.lblModeloDocumento.LargeGlyph = CType(resources.GetObject("lblModeloDocumento.LargeGlyph"), System.Drawing.Image)
        Me.lblModeloDocumento.Name = "lblModeloDocumento"
        Me.lblModeloDocumento.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 10
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnInserirOrcamento
        '
        Me.btnInserirOrcamento.Caption = "Inserir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orçamento"
        Me.btnInserirOrcamento.Glyph = CType(resources.GetObject("btnInserirOrcamento.Glyph"), System.Drawing.Image)
        Me.btnInserirOrcamento.Id = 11
        Me.btnInserirOrcamento.LargeGlyph = CType(resources.GetObject("btnInserirOrcamento.LargeGlyph"), System.Drawing.Image)
        Me.btnInserirOrcamento.Name = "btnInserirOrcamento"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup5, Me.grupoInserirOrcamento, Me.RibbonPageGroup6})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnNovoForm)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGerarNota)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnCadastroClientes)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCadastroFornecedores)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnCadastroProdutos)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'grupoInserirOrcamento
        '
        Me.grupoInserirOrcamento.AllowTextClipping = False
        Me.grupoInserirOrcamento.ItemLinks.Add(Me.btnInserirOrcamento)
        Me.grupoInserirOrcamento.Name = "grupoInserirOrcamento"
        Me.grupoInserirOrcamento.ShowCaptionButton = False
        Me.grupoInserirOrcamento.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnVoltar)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblStatusNumeroNota)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblModeloDocumento)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 637)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 115)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.aba_Pendente
        Me.XtraTabControl1.Size = New System.Drawing.Size(1008, 522)
        Me.XtraTabControl1.TabIndex = 2
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.aba_Pendente, Me.Aba_Orcamento, Me.aba_Transferencia, Me.aba_Lancamento})
        '
        'aba_Pendente
        '
        Me.aba_Pendente.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aba_Pendente.Appearance.HeaderActive.Options.UseFont = True
        Me.aba_Pendente.Controls.Add(Me.LayoutControl2)
        Me.aba_Pendente.Name = "aba_Pendente"
        Me.aba_Pendente.Size = New System.Drawing.Size(1002, 494)
        Me.aba_Pendente.Text = "NFe Pendente"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.grdControlProdutoPendente)
        Me.LayoutControl2.Controls.Add(Me.grdControlNfePendete)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.LayoutControlGroup5
        Me.LayoutControl2.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'grdControlProdutoPendente
        '
        Me.grdControlProdutoPendente.Location = New System.Drawing.Point(2, 285)
        Me.grdControlProdutoPendente.MainView = Me.grdViewProdutoPendente
        Me.grdControlProdutoPendente.MenuManager = Me.RibbonControl1
        Me.grdControlProdutoPendente.Name = "grdControlProdutoPendente"
        Me.grdControlProdutoPendente.Size = New System.Drawing.Size(998, 207)
        Me.grdControlProdutoPendente.TabIndex = 5
        Me.grdControlProdutoPendente.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewProdutoPendente})
        '
        'grdViewProdutoPendente
        '
        Me.grdViewProdutoPendente.GridControl = Me.grdControlProdutoPendente
        Me.grdViewProdutoPendente.Name = "grdViewProdutoPendente"
        '
        'grdControlNfePendete
        '
        Me.grdControlNfePendete.Location = New System.Drawing.Point(2, 18)
        Me.grdControlNfePendete.MainView = Me.grdViewNfePendente
        Me.grdControlNfePendete.MenuManager = Me.RibbonControl1
        Me.grdControlNfePendete.Name = "grdControlNfePendete"
        Me.grdControlNfePendete.Size = New System.Drawing.Size(998, 247)
        Me.grdControlNfePendete.TabIndex = 4
        Me.grdControlNfePendete.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewNfePendente})
        '
        'grdViewNfePendente
        '
        Me.grdViewNfePendente.GridControl = Me.grdControlNfePendete
        Me.grdViewNfePendente.Name = "grdViewNfePendente"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutControlGroup5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39, Me.LayoutControlItem40})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.grdControlNfePendete
        Me.LayoutControlItem39.CustomizationFormText = "Listagem de Nfe Pendente"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(1002, 267)
        Me.LayoutControlItem39.Text = "Listagem de Nfe Pendente ( Delete= Exclui Nfe) (Enter ou Duplo Click= Carrega NFe" &
    " para continuação )"
        Me.LayoutControlItem39.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(573, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.grdControlProdutoPendente
        Me.LayoutControlItem40.CustomizationFormText = "Produtos"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 267)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(1002, 227)
        Me.LayoutControlItem40.Text = "Produtos"
        Me.LayoutControlItem40.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(573, 13)
        '
        'Aba_Orcamento
        '
        Me.Aba_Orcamento.Appearance.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Aba_Orcamento.Appearance.HeaderActive.Options.UseFont = True
        Me.Aba_Orcamento.Controls.Add(Me.LayoutControl3)
        Me.Aba_Orcamento.Name = "Aba_Orcamento"
        Me.Aba_Orcamento.Size = New System.Drawing.Size(1002, 494)
        Me.Aba_Orcamento.Text = "Orçamentos Finalizados"
        '
        'LayoutControl3
        '
        Me.LayoutControl3.AllowCustomizationMenu = False
        Me.LayoutControl3.Controls.Add(Me.grdControlOrcamentosProduto)
        Me.LayoutControl3.Controls.Add(Me.grdControlOrcamentos)
        Me.LayoutControl3.Controls.Add(Me.btnProcura)
        Me.LayoutControl3.Controls.Add(Me.txtCriterioProcura)
        Me.LayoutControl3.Controls.Add(Me.dtpFinal)
        Me.LayoutControl3.Controls.Add(Me.dtpInicial)
        Me.LayoutControl3.Controls.Add(Me.cmbOpcaoProcura)
        Me.LayoutControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(807, 433, 250, 350)
        Me.LayoutControl3.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl3.OptionsView.ShareLookAndFeelWithChildren = False
        Me.LayoutControl3.Root = Me.LayoutControlGroup6
        Me.LayoutControl3.Size = New System.Drawing.Size(1002, 494)
        Me.LayoutControl3.TabIndex = 0
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'grdControlOrcamentosProduto
        '
        Me.grdControlOrcamentosProduto.Location = New System.Drawing.Point(5, 314)
        Me.grdControlOrcamentosProduto.MainView = Me.grdViewOrcamentosProdutos
        Me.grdControlOrcamentosProduto.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentosProduto.Name = "grdControlOrcamentosProduto"
        Me.grdControlOrcamentosProduto.Size = New System.Drawing.Size(992, 175)
        Me.grdControlOrcamentosProduto.TabIndex = 10
        Me.grdControlOrcamentosProduto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentosProdutos})
        '
        'grdViewOrcamentosProdutos
        '
        Me.grdViewOrcamentosProdutos.GridControl = Me.grdControlOrcamentosProduto
        Me.grdViewOrcamentosProdutos.Name = "grdViewOrcamentosProdutos"
        '
        'grdControlOrcamentos
        '
        Me.grdControlOrcamentos.Location = New System.Drawing.Point(5, 86)
        Me.grdControlOrcamentos.MainView = Me.grdViewOrcamentos
        Me.grdControlOrcamentos.MenuManager = Me.RibbonControl1
        Me.grdControlOrcamentos.Name = "grdControlOrcamentos"
        Me.grdControlOrcamentos.Size = New System.Drawing.Size(992, 208)
        Me.grdControlOrcamentos.TabIndex = 9
        Me.grdControlOrcamentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewOrcamentos})
        '
        'grdViewOrcamentos
        '
        Me.grdViewOrcamentos.GridControl = Me.grdControlOrcamentos
        Me.grdViewOrcamentos.Name = "grdViewOrcamentos"
        '
        'btnProcura
        '
        Me.btnProcura.Image = CType(resources.GetObject("btnProcura.Image"), System.Drawing.Image)
        Me.btnProcura.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnProcura.Location = New System.Drawing.Point(957, 30)
        Me.btnProcura.Name = "btnProcura"
        Me.btnProcura.Size = New System.Drawing.Size(40, 35)
        Me.btnProcura.TabIndex = 8
        Me.btnProcura.Text = "SimpleButton1"
        '
        'txtCriterioProcura
        '
        Me.txtCriterioProcura.Location = New System.Drawing.Point(417, 46)
        Me.txtCriterioProcura.MenuManager = Me.RibbonControl1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
