Partial Public Class frm_fornecedores
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: os procedimentos a seguir são exigidos pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_fornecedores))
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnNovo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGravar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExcluir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVoltarExcluido = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSair = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExpandir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContrair = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup9 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.tabControlFornecedor = New DevExpress.XtraTab.XtraTabControl()
        Me.tabDadosFornecedor = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtObservacao = New DevExpress.XtraEditors.MemoEdit()
        Me.txtInscricaoEstadualSubsTributaria = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPFCNPJ = New DevExpress.XtraEditors.TextEdit()
        Me.cboIndicadorIE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoMunicipio = New DevExpress.XtraEditors.TextEdit()
        Me.txtInscricaoEstadual = New DevExpress.XtraEditors.TextEdit()
        Me.txtEndereco = New DevExpress.XtraEditors.TextEdit()
        Me.txtInscricaoMunicipal = New DevExpress.XtraEditors.TextEdit()
        Me.btnRamoAtividadesCadastro = New DevExpress.XtraEditors.SimpleButton()
        Me.chkDesabilitado = New DevExpress.XtraEditors.CheckEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefone = New DevExpress.XtraEditors.TextEdit()
        Me.txtComplemento = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtSite = New DevExpress.XtraEditors.TextEdit()
        Me.txtSobreNomeRazaoSocial = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtDDD = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.txtBairro = New DevExpress.XtraEditors.TextEdit()
        Me.cboRamoAtividade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCEP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCidade = New DevExpress.XtraEditors.TextEdit()
        Me.layoutControlGroupDadosFornecedor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlGroupDadosCadastraisFornecedor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemtxtCEP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtEndereco = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtNumero = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtCidade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtComplemento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemtxtBairro = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabDadosSintegra = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSituacaoEspecial = New DevExpress.XtraEditors.TextEdit()
        Me.txtDataSituacaoCadastral = New DevExpress.XtraEditors.TextEdit()
        Me.txtMotivoSituacaoCadastral = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoAtividadeSecundaria = New DevExpress.XtraEditors.TextEdit()
        Me.txtDataSituacaoEspecial = New DevExpress.XtraEditors.TextEdit()
        Me.txtAtividadeEconomicaPrincipal = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoNaturezaJuridica = New DevExpress.XtraEditors.TextEdit()
        Me.txtDataAbertura = New DevExpress.XtraEditors.TextEdit()
        Me.txtSituacaoCadastral = New DevExpress.XtraEditors.TextEdit()
        Me.txtefr = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabDadosFinanceiroContatos = New DevExpress.XtraTab.XtraTabPage()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.lblNomeBanco = New DevExpress.XtraEditors.LabelControl()
        Me.btnSetorContatoCadastro = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cboSetor = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.btnLimparContato = New DevExpress.XtraEditors.SimpleButton()
        Me.txtValorMinimoEntrega = New DevExpress.XtraEditors.TextEdit()
        Me.btnPesquisarReceita = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPrazoEntrega = New DevExpress.XtraEditors.TextEdit()
        Me.cboConexao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnLimpaPlanoReceitas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDiasPagamento = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdContato = New DevExpress.XtraEditors.TextEdit()
        Me.btnTipoContatoCadastro = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPesquisarDespesas = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlContatosFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewContatosFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPlano4Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.btnLimpaPlanoDespesas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPlano3Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtRamalContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano1Receitas = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefoneContato = New DevExpress.XtraEditors.TextEdit()
        Me.btnAdicionarContato = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDDContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano3Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtRedeSocialContato = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoContato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPlano1Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomeContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailContato = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano4Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPlano2Despesas = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup8 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem63 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem62 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem61 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem54 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem55 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem56 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem60 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem64 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem65 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabHistoricoExcluido = New DevExpress.XtraTab.XtraTabPage()
        Me.grdControlHistorico = New DevExpress.XtraGrid.GridControl()
        Me.grdViewHistorico = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnPesquisaFornecedores = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboOpcao = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPalavraPesquisa = New DevExpress.XtraEditors.TextEdit()
        Me.grdControlFornecedores = New DevExpress.XtraGrid.GridControl()
        Me.grdViewFornecedores = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layoutControlGroupCadastrosFornecedor = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItemListaFornecedores = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItemTabsCadastroFornecedor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlGroupPesquisa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutControlItembtnPesquisa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblEmpresa = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabControlFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControlFornecedor.SuspendLayout()
        Me.tabDadosFornecedor.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtObservacao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoEstadualSubsTributaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPFCNPJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIndicadorIE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoMunicipio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoEstadual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndereco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInscricaoMunicipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesabilitado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplemento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSobreNomeRazaoSocial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBairro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRamoAtividade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCEP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupDadosFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupDadosCadastraisFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCEP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtEndereco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtNumero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtCidade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtComplemento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemtxtBairro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDadosSintegra.SuspendLayout()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtSituacaoEspecial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotivoSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoAtividadeSecundaria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataSituacaoEspecial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAtividadeEconomicaPrincipal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoNaturezaJuridica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataAbertura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSituacaoCadastral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtefr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDadosFinanceiroContatos.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.cboSetor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValorMinimoEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrazoEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboConexao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasPagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlContatosFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewContatosFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRamalContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Receitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefoneContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDDContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano3Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRedeSocialContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano1Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomeContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailContato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano4Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlano2Despesas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem65, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistoricoExcluido.SuspendLayout()
        CType(Me.grdControlHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewHistorico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboOpcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPalavraPesquisa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupCadastrosFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemListaFornecedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItemTabsCadastroFornecedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroupPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItembtnPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btnNovo, Me.btnGravar, Me.btnExcluir, Me.btnImprimir, Me.btnVoltarExcluido, Me.btnSair, Me.BarButtonItem1, Me.BarButtonItem2, Me.btnExpandir, Me.btnContrair, Me.lblEmpresa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 15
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
        'btnNovo
        '
        Me.btnNovo.Caption = "Novo  (F3)"
        Me.btnNovo.Glyph = CType(resources.GetObject("btnNovo.Glyph"), System.Drawing.Image)
        Me.btnNovo.Id = 1
        Me.btnNovo.LargeGlyph = CType(resources.GetObject("btnNovo.LargeGlyph"), System.Drawing.Image)
        Me.btnNovo.Name = "btnNovo"
        ToolTipTitleItem37.Text = "Novo"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Limpa o conteudo do formulário para inserção de novos registros"
        ToolTipTitleItem38.LeftIndent = 6
        ToolTipTitleItem38.Text = "Gw"
        SuperToolTip39.Items.Add(ToolTipTitleItem37)
        SuperToolTip39.Items.Add(ToolTipItem37)
        SuperToolTip39.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip39.Items.Add(ToolTipTitleItem38)
        Me.btnNovo.SuperTip = SuperToolTip39
        '
        'btnGravar
        '
        Me.btnGravar.Caption = "Gravar (F5)"
        Me.btnGravar.Glyph = CType(resources.GetObject("q.Glyph"), System.Drawing.Image)
        Me.btnGravar.Id = 2
        Me.btnGravar.LargeGlyph = CType(resources.GetObject("q.LargeGlyph"), System.Drawing.Image)
        Me.btnGravar.Name = "btnGravar"
        ToolTipTitleItem39.Text = "Gravar"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "grava as informações contidas no formulário."
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = "Gw"
        SuperToolTip40.Items.Add(ToolTipTitleItem39)
        SuperToolTip40.Items.Add(ToolTipItem38)
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        Me.btnGravar.SuperTip = SuperToolTip40
        '
        'btnExcluir
        '
        Me.btnExcluir.Caption = "Excluir (F8)"
        Me.btnExcluir.Glyph = CType(resources.GetObject("btnExcluir.Glyph"), System.Drawing.Image)
        Me.btnExcluir.Id = 3
        Me.btnExcluir.LargeGlyph = CType(resources.GetObject("btnExcluir.LargeGlyph"), System.Drawing.Image)
        Me.btnExcluir.Name = "btnExcluir"
        ToolTipTitleItem41.Text = "Excluir"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "retira o fornecedor da lista de ativos."
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = "Gw"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipItem39)
        SuperToolTip41.Items.Add(ToolTipTitleItem42)
        Me.btnExcluir.SuperTip = SuperToolTip41
        '
        'btnImprimir
        '
        Me.btnImprimir.Caption = "Imprimir"
        Me.btnImprimir.Glyph = CType(resources.GetObject("btnImprimir.Glyph"), System.Drawing.Image)
        Me.btnImprimir.Id = 4
        Me.btnImprimir.LargeGlyph = CType(resources.GetObject("btnImprimir.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimir.Name = "btnImprimir"
        ToolTipTitleItem43.Text = "Imprimir"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "imprimi a lista dos fornecedores ativos."
        ToolTipTitleItem44.LeftIndent = 6
        ToolTipTitleItem44.Text = "Gw"
        SuperToolTip42.Items.Add(ToolTipTitleItem43)
        SuperToolTip42.Items.Add(ToolTipItem40)
        SuperToolTip42.Items.Add(ToolTipTitleItem44)
        Me.btnImprimir.SuperTip = SuperToolTip42
        '
        'btnVoltarExcluido
        '
        Me.btnVoltarExcluido.Caption = "Voltar Excluido"
        Me.btnVoltarExcluido.Glyph = CType(resources.GetObject("btnVoltarExcluido.Glyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Id = 5
        Me.btnVoltarExcluido.LargeGlyph = CType(resources.GetObject("btnVoltarExcluido.LargeGlyph"), System.Drawing.Image)
        Me.btnVoltarExcluido.Name = "btnVoltarExcluido"
        '
        'btnSair
        '
        Me.btnSair.Caption = "Voltar (Esc)"
        Me.btnSair.Glyph = CType(resources.GetObject("btnSair.Glyph"), System.Drawing.Image)
        Me.btnSair.Id = 6
        Me.btnSair.LargeGlyph = CType(resources.GetObject("btnSair.LargeGlyph"), System.Drawing.Image)
        Me.btnSair.Name = "btnSair"
        ToolTipTitleItem45.Text = "Sair"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "fecha o formulário perdendo todas as informações não salvas"
        ToolTipTitleItem46.LeftIndent = 6
        ToolTipTitleItem46.Text = "Gw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip43.Items.Add(ToolTipTitleItem45)
        SuperToolTip43.Items.Add(ToolTipItem41)
        SuperToolTip43.Items.Add(ToolTipTitleItem46)
        Me.btnSair.SuperTip = SuperToolTip43
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Gw"
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Consulta Sintegra Online"
        Me.BarButtonItem2.Id = 10
        Me.BarButtonItem2.LargeGlyph = Global.MisaLix.My.Resources.Resources.sintegra
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem47.Text = "Consulta Sintegra OnLine"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Abre a tela de consulta do CNPJ OnLine."
        ToolTipTitleItem48.LeftIndent = 6
        ToolTipTitleItem48.Text = "Gw"
        SuperToolTip44.Items.Add(ToolTipTitleItem47)
        SuperToolTip44.Items.Add(ToolTipItem42)
        SuperToolTip44.Items.Add(ToolTipTitleItem48)
        Me.BarButtonItem2.SuperTip = SuperToolTip44
        '
        'btnExpandir
        '
        Me.btnExpandir.Caption = "Expandir"
        Me.btnExpandir.Glyph = CType(resources.GetObject("btnExpandir.Glyph"), System.Drawing.Image)
        Me.btnExpandir.Id = 12
        Me.btnExpandir.LargeGlyph = CType(resources.GetObject("btnExpandir.LargeGlyph"), System.Drawing.Image)
        Me.btnExpandir.Name = "btnExpandir"
        '
        'btnContrair
        '
        Me.btnContrair.Caption = "Contrair"
        Me.btnContrair.Glyph = CType(resources.GetObject("btnContrair.Glyph"), System.Drawing.Image)
        Me.btnContrair.Id = 13
        Me.btnContrair.LargeGlyph = CType(resources.GetObject("btnContrair.LargeGlyph"), System.Drawing.Image)
        Me.btnContrair.Name = "btnContrair"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup12, Me.RibbonPageGroup11, Me.RibbonPageGroup5, Me.RibbonPageGroup9, Me.RibbonPageGroup6})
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
        ToolTipTitleItem49.Text = "Gravar"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "grava os dados informados no formulário." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip45.Items.Add(ToolTipTitleItem49)
        SuperToolTip45.Items.Add(ToolTipItem43)
        Me.RibbonPageGroup2.SuperTip = SuperToolTip45
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnExcluir)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnImprimir)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        Me.RibbonPageGroup4.Visible = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.btnExpandir)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        Me.RibbonPageGroup12.Visible = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnContrair)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        Me.RibbonPageGroup11.Visible = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnVoltarExcluido)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        Me.RibbonPageGroup5.Visible = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        Me.RibbonPageGroup9.Visible = False
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnSair)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.lblEmpresa)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 590)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1008, 25)
        '
        'tabControlFornecedor
        '
        Me.tabControlFornecedor.Location = New System.Drawing.Point(2, 2)
        Me.tabControlFornecedor.Name = "tabControlFornecedor"
        Me.tabControlFornecedor.SelectedTabPage = Me.tabDadosFornecedor
        Me.tabControlFornecedor.Size = New System.Drawing.Size(595, 471)
        Me.tabControlFornecedor.TabIndex = 2
        Me.tabControlFornecedor.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabDadosFornecedor, Me.tabDadosSintegra, Me.tabDadosFinanceiroContatos, Me.tabHistoricoExcluido})
        '
        'tabDadosFornecedor
        '
        Me.tabDadosFornecedor.Controls.Add(Me.LayoutControl2)
        Me.tabDadosFornecedor.Image = CType(resources.GetObject("tabDadosFornecedor.Image"), System.Drawing.Image)
        Me.tabDadosFornecedor.Name = "tabDadosFornecedor"
        Me.tabDadosFornecedor.Size = New System.Drawing.Size(589, 440)
        Me.tabDadosFornecedor.Text = "Dados Fornecedor"
        '
        'LayoutControl2
        '
        Me.LayoutControl2.AllowCustomizationMenu = False
        Me.LayoutControl2.Controls.Add(Me.txtObservacao)
        Me.LayoutControl2.Controls.Add(Me.txtInscricaoEstadualSubsTributaria)
        Me.LayoutControl2.Controls.Add(Me.txtCPFCNPJ)
        Me.LayoutControl2.Controls.Add(Me.cboIndicadorIE)
        Me.LayoutControl2.Controls.Add(Me.txtCodigoMunicipio)
        Me.LayoutControl2.Controls.Add(Me.txtInscricaoEstadual)
        Me.LayoutControl2.Controls.Add(Me.txtEndereco)
        Me.LayoutControl2.Controls.Add(Me.txtInscricaoMunicipal)
        Me.LayoutControl2.Controls.Add(Me.btnRamoAtividadesCadastro)
        Me.LayoutControl2.Controls.Add(Me.chkDesabilitado)
        Me.LayoutControl2.Controls.Add(Me.txtReferencia)
        Me.LayoutControl2.Controls.Add(Me.txtTelefone)
        Me.LayoutControl2.Controls.Add(Me.txtComplemento)
        Me.LayoutControl2.Controls.Add(Me.cboTipo)
        Me.LayoutControl2.Controls.Add(Me.cboEstado)
        Me.LayoutControl2.Controls.Add(Me.txtCodigo)
        Me.LayoutControl2.Controls.Add(Me.txtSite)
        Me.LayoutControl2.Controls.Add(Me.txtSobreNomeRazaoSocial)
        Me.LayoutControl2.Controls.Add(Me.txtNumero)
        Me.LayoutControl2.Controls.Add(Me.txtEmail)
        Me.LayoutControl2.Controls.Add(Me.txtDDD)
        Me.LayoutControl2.Controls.Add(Me.txtNome)
        Me.LayoutControl2.Controls.Add(Me.txtBairro)
        Me.LayoutControl2.Controls.Add(Me.cboRamoAtividade)
        Me.LayoutControl2.Controls.Add(Me.txtCEP)
        Me.LayoutControl2.Controls.Add(Me.txtCidade)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(381, 318, 250, 350)
        Me.LayoutControl2.OptionsFocus.EnableAutoTabOrder = False
        Me.LayoutControl2.Root = Me.layoutControlGroupDadosFornecedor
        Me.LayoutControl2.Size = New System.Drawing.Size(589, 440)
        Me.LayoutControl2.TabIndex = 83
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(6, 358)
        Me.txtObservacao.MenuManager = Me.RibbonControl1
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtObservacao.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtObservacao.Size = New System.Drawing.Size(577, 76)
        Me.txtObservacao.StyleController = Me.LayoutControl2
        Me.txtObservacao.TabIndex = 26
        Me.txtObservacao.UseOptimizedRendering = True
        '
        'txtInscricaoEstadualSubsTributaria
        '
        Me.txtInscricaoEstadualSubsTributaria.EnterMoveNextControl = True
        Me.txtInscricaoEstadualSubsTributaria.Location = New System.Drawing.Point(470, 303)
        Me.txtInscricaoEstadualSubsTributaria.MenuManager = Me.RibbonControl1
        Me.txtInscricaoEstadualSubsTributaria.Name = "txtInscricaoEstadualSubsTributaria"
        Me.txtInscricaoEstadualSubsTributaria.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtInscricaoEstadualSubsTributaria.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtInscricaoEstadualSubsTributaria.Properties.MaxLength = 20
        Me.txtInscricaoEstadualSubsTributaria.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInscricaoEstadualSubsTributaria.Size = New System.Drawing.Size(112, 20)
        Me.txtInscricaoEstadualSubsTributaria.StyleController = Me.LayoutControl2
        Me.txtInscricaoEstadualSubsTributaria.TabIndex = 25
        '
        'txtCPFCNPJ
        '
        Me.txtCPFCNPJ.EditValue = ""
        Me.txtCPFCNPJ.EnterMoveNextControl = True
        Me.txtCPFCNPJ.Location = New System.Drawing.Point(6, 303)
        Me.txtCPFCNPJ.MenuManager = Me.RibbonControl1
        Me.txtCPFCNPJ.Name = "txtCPFCNPJ"
        Me.txtCPFCNPJ.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCPFCNPJ.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtCPFCNPJ.Properties.MaxLength = 20
        Me.txtCPFCNPJ.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCPFCNPJ.Size = New System.Drawing.Size(112, 20)
        Me.txtCPFCNPJ.StyleController = Me.LayoutControl2
        Me.txtCPFCNPJ.TabIndex = 21
        '
        'cboIndicadorIE
        '
        Me.cboIndicadorIE.EnterMoveNextControl = True
        Me.cboIndicadorIE.Location = New System.Drawing.Point(122, 303)
        Me.cboIndicadorIE.MenuManager = Me.RibbonControl1
        Me.cboIndicadorIE.Name = "cboIndicadorIE"
        Me.cboIndicadorIE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cboIndicadorIE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboIndicadorIE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.cboIndicadorIE.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboIndicadorIE.Size = New System.Drawing.Size(112, 20)
        Me.cboIndicadorIE.StyleController = Me.LayoutControl2
        Me.cboIndicadorIE.TabIndex = 22
        '
        'txtCodigoMunicipio
        '
        Me.txtCodigoMunicipio.EditValue = ""
        Me.txtCodigoMunicipio.EnterMoveNextControl = True
        Me.txtCodigoMunicipio.Location = New System.Drawing.Point(294, 234)
        Me.txtCodigoMunicipio.MenuManager = Me.RibbonControl1
        Me.txtCodigoMunicipio.Name = "txtCodigoMunicipio"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
